' Holds the field-level state for a partial form class around a goods-receipt details screen, and
' handles its construction and disposal. The fields cover an OLE DB connection and command,
' strings, counters and flags.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System.Drawing.Image

Partial Public Class frmGRNDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#Region "Variable Declaration"
    ''' <summary>
    ''' The connection object is created with the form instance from the connection string constr.
    ''' Nothing here opens it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strRevPo As String = ""
    Dim sqlselect As New OleDbCommand
    Dim strGRNRptId As String = "5"
    Dim a As Integer = 1
    Public strGRNNo As String = ""
    Private dGrdTotal As Double = 0
    Private strPONoSettin As String = ""
    Dim strTab As String = ""
    Private strOthText As String = ""
    Private iCurRow As Int32 = 13494
    Private strLastInvFlowControl As String = ""
    Private strLastOtherFlowControl As String = ""
    Private strName As String = ""
    Dim iCustHeight As Integer = 0
    Friend strType As String = ""
    Friend iMemoNo As Integer = 0
    Dim strFirstTime As String = ""
    Friend strFrom As String = ""
    Dim strMode As String = ""
    Private yrPrefix As String = ""
    Private strPrePONo As String = ""
    Private bProceed As Boolean = False
    Dim iIndexval As Integer = 0
    Dim Evaluator1 As New Evaluator
    Dim strSuppBState As String = ""
    Dim strPreSupNm As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Private strRevPoId As String = ""
    Private dProCOst As Double = 0.0
#End Region

    ''' <summary>
    ''' InitializeComponent must run first so that the designer-built controls exist before any
    ''' other setup uses them.
    ''' </summary>
    Sub New()
        ''This call is required by the Windows Form Designer.
        InitializeComponent()

        ''Add any initialization after the InitializeComponent() call.

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization. The
        ' check skips the call when no container was created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case so that the base form frees its own resources.
        MyBase.Dispose(disposing)
    End Sub

End Class
