' Declares part of a designer-generated Windows Forms class: the buttons, combo boxes, text boxes,
' labels and panels of a detail form, plus fields holding record and form state. The controls are
' declared WithEvents, so handlers in the class can attach to their events through Handles
' clauses. Each control field starts as Nothing until it is assigned. The OleDb import lets those
' ADO.NET types be named without their namespace.
Imports System.data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Survey_Detail_Form
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents btnProtectionEdit As System.Windows.Forms.Button
    ''' <summary>
    ''' Friend access lets any code in the same assembly reach these controls directly, not just
    ''' this form.
    ''' </summary>
    Friend WithEvents btnSaveAsTypical As System.Windows.Forms.Button
    Friend WithEvents lblDoorCount As System.Windows.Forms.Label
    Friend WithEvents txtDesc As System.Windows.Forms.TextBox
    Friend WithEvents btnFrameNotes As System.Windows.Forms.Button
    Friend WithEvents btnDoorNotes As System.Windows.Forms.Button
    Friend WithEvents btnHardwareNotes As System.Windows.Forms.Button
    Friend WithEvents btnPopUpForms As System.Windows.Forms.Button
    Friend WithEvents pnlHingeQty As System.Windows.Forms.Panel
    Friend WithEvents pnlDoorReplaceQty As System.Windows.Forms.Panel
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents cmbDoorLeaf As System.Windows.Forms.ComboBox
    Friend WithEvents txtWing As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents btnChangeDoor As System.Windows.Forms.Button
    Friend WithEvents cmbDoorBottomQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbStopQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbLockQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCloserQty As System.Windows.Forms.ComboBox
    Friend WithEvents cmbHingeQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents pnlVisionLightQty As System.Windows.Forms.Panel
    Friend WithEvents cmbVisionLightQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents pnlExcessiveUnercutQty As System.Windows.Forms.Panel
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents cmbExcessiveUndercutQty As System.Windows.Forms.ComboBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents btnExMargin As System.Windows.Forms.Button
    Friend WithEvents cmbCustomFrameExtension As System.Windows.Forms.ComboBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents lblVisionLightCostTotal As System.Windows.Forms.Label
    Friend WithEvents txtPhase As System.Windows.Forms.TextBox
    Friend WithEvents pnlSignageCost As System.Windows.Forms.Panel
    Friend WithEvents drSignageTotalCost As System.Windows.Forms.Label
    Friend WithEvents txtSignageMaterialCost As System.Windows.Forms.TextBox
    Friend WithEvents txtSignageLaborCost As System.Windows.Forms.TextBox
    Friend WithEvents pnlSignageDescription As System.Windows.Forms.Panel
    Friend WithEvents cmbSignageDescription As System.Windows.Forms.ComboBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents cmbSignage As System.Windows.Forms.ComboBox
    Friend WithEvents Label112 As System.Windows.Forms.Label
    Friend WithEvents cmbSignageComp As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents pnlSignageComp As System.Windows.Forms.Panel
    Friend WithEvents pnlDoorMaterialLaborLabel As System.Windows.Forms.Panel

    ''' <summary>
    ''' Private and typed dalItemDA, so only this class reaches it, and it is Nothing until
    ''' assigned.
    ''' </summary>
    Private _ItemDA As dalItemDA
    ''' <summary>
    ''' Typed Object, so member access and comparisons on id bind late at run time, and it may hold
    ''' a value of any type or Nothing.
    ''' </summary>
    Public id As Object
    ''' <summary>
    ''' Both names share the one As Object clause, so each is Object and starts as Nothing.
    ''' </summary>
    Private closeStatus, dnoexist As Object
    Private versionId As String
    Private releasedDate As String
    ''' <summary>
    ''' A Short holds only -32768 to 32767; with VB's default overflow checking, storing a larger
    ''' value throws an OverflowException.
    ''' </summary>
    Private revisionNumber As Short
    ''' <summary>
    ''' As a Date value type, revisionDate starts at Date.MinValue rather than Nothing until set.
    ''' </summary>
    Private revisionDate As Date
    Public flag As Object
    ''' <summary>
    ''' Both names share the As Integer clause, so each is Integer and starts at 0.
    ''' </summary>
    Public flag1, flag2 As Integer
    ''' <summary>
    ''' All five names share the As Object clause, so each is late-bound and starts as Nothing.
    ''' </summary>
    Public newdoorflag, drMatDes, frmMatDes, clearHardwareDescriptionsandFinishes, redirectfromwizardform As Object
    Private flagextdes As Object
    ''' <summary>
    ''' Starts False until code sets it; being Public, other code can read or change it.
    ''' </summary>
    Public formLoaded As Boolean
End Class
