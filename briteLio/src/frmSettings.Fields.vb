' Holds the per-instance state of the settings form and its constructor and disposal routine. The
' fields are blank strings, margin values starting at zero, and OleDb connection, command, adapter
' and DataSet objects. Every field is initialized inline, so each new form instance gets fresh
' objects before InitializeComponent runs.
Partial Public Class frmSettings
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim strErr As String = ""
    Dim strDate As String = ""
    Dim strMonth As String = ""
    Dim strYear As String = ""
    Dim strTime As String = ""
    Dim strUid As String = ""
    ''' <summary>
    ''' Declared Friend, so other code in the same assembly can read or set it, while the Dim fields
    ''' around it are private to this class.
    ''' </summary>
    Friend strLoadValue As String = ""

    'font variables
    Private FontGdiCharSet As Int32 = 1
    Private FontGdiVarticalFont As Boolean = False

    Dim TodaysDay As String = ""
    Dim yDate As String = ""
    Dim iCountTotBack As Integer = 0
    Dim strBackPT As String = ""
    Dim strDrive As String = ""
    ''' <summary>
    ''' Built from constr when each form instance is created, so constr must already hold its value
    ''' by then. Nothing here opens the connection.
    ''' </summary>
    Dim con As New OleDb.OleDbConnection(constr)
    Dim sqlselect As New OleDb.OleDbCommand
    Dim adp As New OleDb.OleDbDataAdapter
    Dim ds As New DataSet
    Dim objSerial As New WinJavaCompiler.JKeyCompWin

    Dim strPYrPre As String = ""
    Dim strSOYrPre As String = ""
    Dim strIYrPre As String = ""
    Dim strISYrPre As String = ""
    Dim strCrdYrPre As String = ""
    Dim strDbtYrPre As String = ""
    Dim strpath As String = ""
    Dim strValue As String = ""
    Dim PONoSett As String = ""
    Dim strChlNoSettin As String = ""
    Dim strCrdNoSettin As String = ""
    Dim strInvNoSettin As String = ""
    Dim strInvSerNoSettin As String = ""
    Dim strDbtNoSettin As String = ""
    Dim strCrdPrnt As String = ""
    Dim strDbtPrnt As String = ""
    Dim strInvPrnt As String = ""
    Dim strInvSerPrnt As String = ""
    Dim strPPrint As String = ""
    Dim strSOPrint As String = ""
    Dim strISFontNm As String = ""
    Dim strISFontSize As String = ""
    Dim strISFontStyle As String = ""
    Dim strIFontNm As String = ""
    Dim strIFontSize As String = ""
    Dim strIFontStyle As String = ""
    Dim strQtFontNm As String = ""
    Dim strQtFontSize As String = ""
    Dim strQtFontStyle As String = ""
    Dim strCFontNm As String = ""
    Dim strCFontSize As String = ""
    Dim strCFontStyle As String = ""
    Dim strSelectValue As String = ""


    Dim IsFormBeingDragged As Boolean = False
    ''' <summary>
    ''' These margin limits start at 0, so a comparison made before they are assigned works against
    ''' zero rather than a real bound.
    ''' </summary>
    Dim PMaxTMrg As Double = 0
    Dim qMinTMrg As Double = 0
    Dim qMaxBMrg As Double = 0
    Dim qMinBMrg As Double = 0
    Dim cMaxTMrg As Double = 0
    Dim cMinTMrg As Double = 0
    Dim cMaxBMrg As Double = 0
    Dim cMinBMrg As Double = 0

    Dim iMaxTMrg As Double = 0
    Dim iMinTMrg As Double = 0
    Dim iSMaxTMrg As Double = 0
    Dim iSMinTMrg As Double = 0
    Dim iMaxBMrg As Double = 0
    Dim iMinBMrg As Double = 0
    Dim iSMaxBMrg As Double = 0
    Dim iSMinBMrg As Double = 0

    Dim iCrdMaxTMrg As Double = 0
    Dim iCrdMinTMrg As Double = 0
    Dim iCrdSMaxTMrg As Double = 0
    Dim iCrdSMinTMrg As Double = 0
    Dim iCrdMaxBMrg As Double = 0
    Dim iCrdMinBMrg As Double = 0
    Dim iCrdSMaxBMrg As Double = 0
    Dim iCrdSMinBMrg As Double = 0

    Dim iDbtMaxTMrg As Double = 0
    Dim iDbtMinTMrg As Double = 0
    Dim iDbtSMaxTMrg As Double = 0
    Dim iDbtSMinTMrg As Double = 0
    Dim iDbtMaxBMrg As Double = 0
    Dim iDbtMinBMrg As Double = 0
    Dim iDbtSMaxBMrg As Double = 0
    Dim iDbtSMinBMrg As Double = 0
    Dim strEmpID As String = ""

    ''' <summary>
    ''' Field initializers run before InitializeComponent, so the connection and other objects exist
    ''' by the time the controls are created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is released only on an explicit Dispose, and only if it was
        ' ever created. The base call still runs in every case, so the form's own resources are
        ' released.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
