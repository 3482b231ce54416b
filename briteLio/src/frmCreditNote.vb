' Declares the disposal logic and the instance-wide fields of a credit-note form, while its
' controls come from InitializeComponent in another part of the partial class. The fields hold a
' database connection, a command, strings, counters and an Evaluator, which the form's other
' members share.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports MpsSearch

Partial Public Class frmCreditNote

#Region " Windows Form Designer generated code "

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Field initializers, including the connection, run before this body, so InitializeComponent
    ''' may rely on them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not during finalization.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base call runs whether or not disposing is true.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' Created with the form but not opened here.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strRevPo As String = ""
    Dim sqlselect As New OleDbCommand
    Dim a As Integer = 1
    Public strCrdNo As String = ""
    Dim strCrdNoSettin As String = ""
    Dim strTab As String = ""
    Dim strOthText As String = ""
    Private iCurRow As Integer = 13494
    Private strLastInvFlowControl As String = ""
    Private strLastOtherFlowControl As String = ""
    Private strName As String = ""
    Dim iCustHeight As Integer = 0
    Friend strType As String = ""
    Friend iMemoNo As Integer = 0
    Private strFirstTime As String = ""
    Private strInvNo As String = ""
    Friend strFrom As String = ""
    Private yrPrefix As String = ""
    Private iIndexval As Integer = 0
    Private Evaluator1 As New Evaluator
    Private strCustBState As String = ""

    Private IsFormBeingDragged As Boolean = False

    Private strRevPoId As String = ""

End Class
