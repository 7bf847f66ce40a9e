' Holds the designer-side half of a print preview form: its controls, a database connection and
' the fields its other methods share. The controls are declared WithEvents so that handlers
' elsewhere in the class can bind to them with Handles clauses. One OleDb connection, command and
' reader are reused by the form's queries. The constructor must run InitializeComponent before any
' control is touched, and Dispose releases the component container.
Imports System.Data.OleDb
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class PreviewForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control stays Nothing until InitializeComponent creates it and assigns it to this
    ''' field.
    ''' </summary>
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnList As System.Windows.Forms.Button
    Friend WithEvents dgvDetails As System.Windows.Forms.DataGridView
    Friend WithEvents btnSelectAll As System.Windows.Forms.Button
    Friend WithEvents btnClearAll As System.Windows.Forms.Button
    Friend WithEvents btnFacReport As System.Windows.Forms.Button
    Friend WithEvents btnFacCostReport As System.Windows.Forms.Button
    Friend WithEvents btnOffReport As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintPreviewTextLabel As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialogTextLabel As System.Windows.Forms.PrintDialog
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents SupportInfo1 As SurveyApp.SupportInfo
    Friend WithEvents btnFacilityReport_All As System.Windows.Forms.Button
    Friend WithEvents dgvdetails1 As System.Windows.Forms.DataGridView
    Friend WithEvents facility As System.Windows.Forms.TextBox
    Friend WithEvents btnPreviewReport As System.Windows.Forms.Button
    Friend WithEvents lblDoorDetail As System.Windows.Forms.Label
    Friend WithEvents btnNonBudgetedReport As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtPhase As System.Windows.Forms.TextBox
    Friend WithEvents lblRows As System.Windows.Forms.Label
    Friend WithEvents lblSelectedRows As System.Windows.Forms.Label
    Friend WithEvents btnRowCount As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtDoor As System.Windows.Forms.TextBox
    Friend WithEvents txtDoorAplha As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The Jet 4.0 provider prefix is joined to the setting's value, so the setting must hold only
    ''' the data source part, not a whole connection string. The connection is created with each
    ''' form instance but is not opened here.
    ''' </summary>
    Dim con As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & My.Settings.SurveyDataConnectionString)
    ''' <summary>
    ''' These are form-level and shared across queries, so each query overwrites the previous
    ''' command and reader.
    ''' </summary>
    Dim str As String
    Dim cSQL As String
    Dim cmd As OleDbCommand
    Dim dr As OleDbDataReader

    Dim id As Integer

    Dim revisionNumber As Integer
    Dim revisionDate As DateTime

    ''' <summary>
    ''' With no As clause these flags are typed Object and start as a boxed Integer 0.
    ''' </summary>
    Public faclityreportshow = 0
    Public facilitycostreportshow = 0
    Public officereportshow = 0
    Public previewreportshow = 0
    Public NewLabelshow = 0
    Private selectedFacility As String = String.Empty
    ''' <summary>
    ''' These Double fields start at 0.0 until code assigns them.
    ''' </summary>
    Private hwHinge As Double
    Private hwHingeAdj As Double
    Private hwLocksAdj As Double
    Private hwStops As Double
    Private hwStopsAdj As Double
    Private hwSmokeSeal As Double
    Private hwDrBottm As Double
    Private hwDrBottmAdj As Double

    Private frameDamage As Double
    Private drExMargin As Double
    Private drExUnderCut As Double
    Private drDamage As Double

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False when the call comes from the finalizer, and then managed components
        ' are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form still disposes its own resources on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
