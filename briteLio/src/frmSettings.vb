Imports System
Imports System.Data
Imports System.Data.OleDb
Imports CrystalDecisions
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports WinJavaCompiler
Imports Microsoft.VisualBasic.ControlChars
Imports System.Drawing.Text
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label201 As System.Windows.Forms.Label
    Friend WithEvents Panel26 As System.Windows.Forms.Panel
    Friend WithEvents rdBtnNr As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnCo As System.Windows.Forms.RadioButton
    Friend WithEvents rdBtnDp As System.Windows.Forms.RadioButton
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents btnBillingSave As System.Windows.Forms.Button
    Friend WithEvents lblChanges As System.Windows.Forms.Label

#Region "Variable"
    'To show error message
    'To store the current date
    'To store the current time
    'To get login user id

    ''' <summary>
    ''' A Const is substituted into each use at compile time, so changing it needs a rebuild.
    ''' </summary>
    Private Const MAX_MINUTES As Integer = 1
    ''' <summary>
    ''' These Integer fields start at 0 until assigned.
    ''' </summary>
    Private CurrentMinute As Integer
    Private CurrentSecond As Integer
    Private RemainingMinutes As Integer


    '******database connections starts********
    ''' <summary>
    ''' While a transaction is pending on the connection, every command run on that connection must
    ''' have its Transaction property set to this object, or OleDb throws InvalidOperationException.
    ''' After Commit or Rollback the object cannot be used again.
    ''' </summary>
    Dim ts As OleDb.OleDbTransaction
    '******database connections ends********

    ''' <summary>
    ''' These are Integer to match MouseEventArgs.X and Y, which are in client coordinates of the
    ''' control that raised the event.
    ''' </summary>
    Private MouseDownX As Integer
    Private MouseDownY As Integer

#End Region
End Class
