' Holds the shared state of an invoice details form, whose constructor builds the designer
' controls and whose Dispose override releases designer components before the base form cleans up.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmInvoiceDtls
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The connection object is created along with the form from the constr string, but nothing
    ''' here opens it.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strRevPo As String = ""
    Dim sqlselect As New OleDbCommand
    Dim a As Integer = 1
    Public strInvNo As String = ""
    Dim strInvNoSettin As String = ""
    Dim strTab As String = ""
    Dim strOthText As String = ""
    Dim iCurRow As Integer = 13494
    Dim strLastInvFlowControl As String = ""
    Dim strLastOtherFlowControl As String = ""
    Dim strName As String = "", iCustHeight As Integer = 0
    Friend strType As String = ""
    Friend iMemoNo As Integer = 0
    Dim strFirstTime As String = ""
    Friend strFrom As String = ""
    Dim strMode As String = ""
    Dim yrPrefix As String = ""
    Dim iIndexval As Integer = 0
    Dim Evaluator1 As New Evaluator
    Dim strChlNo As String = "", strPreCustNm As String = ""
    Dim strCustBState As String = "", IsFormBeingDragged As Boolean = False
    Dim strRevPoId As String = ""

    ''' <summary>
    ''' InitializeComponent must run first so that the form's controls exist before any other code
    ''' touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose, and the Nothing check covers a form
        ' that has no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form's Dispose runs in every case so that its own handles are released too.
        MyBase.Dispose(disposing)
    End Sub

End Class
