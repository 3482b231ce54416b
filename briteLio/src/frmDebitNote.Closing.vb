' Declares a further set of grid text columns, the advance and balance text boxes with their
' labels, LR number and date inputs and a loading picture box, all WithEvents so that Handles
' clauses in the class can bind to them, together with the form's closing handler. When a close is
' requested, the handler first clears the shared strFirstTime value and then decides whether the
' close may finish. With strAllwEsc set to "True", the form is disposed only if
' frmMessgage.strClickbtn reads "Ok"; otherwise the close is cancelled and the form stays open.
' With strAllwEsc holding any other value, the form is disposed on every close request.
Partial Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' H12 through H40 are a numbered run of text columns; because they are declared WithEvents,
    ''' renaming one also breaks any Handles clause that refers to it.
    ''' </summary>
    Friend WithEvents H12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents H40 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' P1 through P40 are a complete run of forty text columns, unlike the H run declared above,
    ''' which starts at 12.
    ''' </summary>
    Friend WithEvents P1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P35 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents P40 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Advance and balance each pair a text box with its label, so moving or renaming one control
    ''' of a pair usually means updating the other.
    ''' </summary>
    Friend WithEvents txtAdvance As System.Windows.Forms.TextBox
    Friend WithEvents lblAdvance As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblLRDt As System.Windows.Forms.Label
    Friend WithEvents lblLRNo As System.Windows.Forms.Label
    ''' <summary>
    ''' dtpLRDt is a DateTimePicker, so its Value always carries a date, while the LR number in
    ''' txtLRNo is free text with no format enforced here.
    ''' </summary>
    Friend WithEvents dtpLRDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtLRNo As System.Windows.Forms.TextBox
    Friend WithEvents picLoading As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Runs on every close request for this form, whether it comes from the user or from code;
    ''' setting e.Cancel to True stops the close and keeps the form open.
    ''' </summary>
    Private Sub frmDebitNote_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The value is cleared before the branch, so strFirstTime is reset even when the close is
        ' cancelled further down.
        strFirstTime = ""
        ' This is a string comparison, so only the exact text "True" enables the confirmation
        ' path; for example, a value of "False" skips straight to the unconditional Dispose in the
        ' Else branch.
        If strAllwEsc = "True" Then
            ' The close may finish only when frmMessgage.strClickbtn holds exactly "Ok"; any other
            ' value leads to the cancel below.
            If frmMessgage.strClickbtn = "Ok" Then
                Me.Dispose()
            Else
                ' The form stays open and is not disposed, but strFirstTime has already been
                ' cleared, so a later close request starts from the cleared value.
                e.Cancel = True
            End If
        Else
            ' Without the confirmation flag the form is disposed without checking strClickbtn, so
            ' every close request succeeds.
            Me.Dispose()
        End If
    End Sub
End Class
