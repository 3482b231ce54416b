' Declares the fields of a Windows form that the rest of the partial class shares, such as a
' connection built from constr and a reusable command, and builds the designer controls in the
' constructor.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports WinJavaCompiler
Imports Microsoft.Office.Interop.Outlook
Imports outlk = Microsoft.Office.Interop.Outlook
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmPurchase_Dtls
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The connection is only created here, not opened, so constr must already be set when the form
    ''' is constructed.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

    ''' <summary>
    ''' Friend fields like this can be set by other forms in the assembly before this form is shown.
    ''' </summary>
    Friend strRevPo As String = ""
    Dim sqlselect As OleDbCommand = New OleDbCommand

    Dim a As Integer = 1
    Public strPurNo As String = ""
    Private strPONoSettin As String = ""
    Private strTab As String = ""
    Private strOthText As String = ""
    Dim iCurRow As Integer = 13494 'To Set Row Change in DataGrid
    Dim strLastInvFlowControl As String = ""
    Dim strLastOtherFlowControl As String = ""
    Dim strName As String = ""
    Dim iCustHeight As Integer = 0
    Friend strType As String = ""
    Friend iMemoNo As Integer = 0
    Dim strFirstTime As String = ""
    Friend strFrom As String = ""
    Dim yrPrefix As String = ""
    Dim iIndexval As Integer = 0
    Dim Evaluator1 As New Evaluator
    Dim strSuppBState As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim strRevPoId As String = ""

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where managed components must not be touched.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
