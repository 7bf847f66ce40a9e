/*
 * A List of tblFinishes items that adds nothing to List<T>.
 */
using System.Collections.Generic;

namespace CysaTro.BLL.Collection 
{
    public class tblFinishesCollection : List<tblFinishes> 
    {
    }
}
