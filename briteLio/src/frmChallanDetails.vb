' Holds the form's shared field state, builds its controls when constructed and releases designer
' components on disposal.
Option Strict Off
Option Explicit On
Imports System.Data.OleDb

Partial Public Class frmChallanDetails
    Inherits System.Windows.Forms.Form
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Field initializers run before the constructor body, so this connection is built from constr
    ''' with each new form, but it is not opened here.
    ''' </summary>
    Dim con As New OleDbConnection(constr)
    Friend strRevPo As String = ""
    Dim sqlselect As New OleDbCommand
    Dim a As Integer = 1
    Public strChlNo As String = ""
    Dim strChlNoSettin As String = ""
    Dim strFirstTime As String = ""
    Dim strTab As String = ""
    Dim strOthText As String = ""
    Dim iCurRow As Integer = 13494
    Dim strLastInvFlowControl As String = ""
    Dim strLastOtherFlowControl As String = ""
    Dim strName As String = ""
    Dim iCustHeight As Integer = 0
    Friend strType As String = ""
    Friend iMemoNo As Integer = 0
    Friend strFrom As String = ""
    Dim yrPrefix As String = ""
    Dim iIndexval As Integer = 0
    Dim Evaluator1 As New Evaluator
    Dim strSuppBState As String = ""
    Dim IsFormBeingDragged As Boolean = False

    ''' <summary>
    ''' InitializeComponent builds the form's controls.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are disposed only on explicit disposal, and only when the container exists.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs either way.
        MyBase.Dispose(disposing)
    End Sub

End Class
