/*
 * Holds shared name constants, message texts and a connection string that is built once, on first
 * use of the class, by reading an XML file.
 */
using System;
using System.Data;

namespace Common
{
    public static class StringsTable
    {
        public const string Hinge = "Hinge";
        public const string Closer = "Closer";
        public const string Locks = "Locks";
        public const string Protection = "Protection";
        public const string Stops = "Stops";
        public const string DoorBottom = "DoorBottom";
        public const string PairHW = "PairHW";
        public const string ExitDevice = "ExitDevice";
        public const string Seal = "Seal";
        /// <summary>
        /// Reads the third column of the first row of the first table in the XML file and puts
        /// "Data Source=" in front of it; any exception, such as a missing file or an empty table,
        /// gives an empty string.
        /// </summary>
        public static string GetConnectionString()
        {
            string strConn = "";
            DataSet dsPath = new DataSet();

            try
            {
                dsPath.ReadXml("c:\\xml\\path.xml");
                strConn = dsPath.Tables[0].Rows[0][2].ToString();
                strConn = "Data Source=" + strConn;
            }
            catch (Exception)
            {
            }
            return strConn;
        }
        public static string LoginSuccess = "Successfully Logged In";
        public static string LoginFailure = "Invalid Login Information";

        public static string Success = "Successfull";
        public static string Failure = "Failure";

        /// <summary>
        /// Set once during static initialization, so later edits to the XML file are only seen if
        /// GetConnectionString is called again.
        /// </summary>
        public static string ConnectionString =GetConnectionString();

        public static string[] args = new string[4];
        public static bool open = false;



    }
}
