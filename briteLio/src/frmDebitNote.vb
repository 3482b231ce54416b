' Declares the state a debit note form keeps for its lifetime, including an OLE DB connection
' built from the shared constr string, one reusable command object and fields that start empty or
' zero, and frees the designer's components when the form is disposed.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each form instance gets its own connection object.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection(constr)
    Friend strRevPo As String = ""
    Dim sqlselect As New OleDb.OleDbCommand
    Dim a As Integer = 1
    Public strDbtNo As String = ""
    Dim strDbtNoSettin As String = ""
    Dim strTab As String = ""
    Dim strOthText As String = ""
    Dim iCurRow As Integer = 13494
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
    Dim strCustBState As String = ""
    Dim IsFormBeingDragged As Boolean = False
    Dim strRevPoId As String = ""

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components are released only on an explicit dispose, not during finalization, and
        ' only when the designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
