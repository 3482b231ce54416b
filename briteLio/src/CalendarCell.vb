''' <summary>
''' Text-box grid cell that holds a Date, edits it through CalendarEditingControl and shows it in
''' day/month/year form.
''' </summary>
Public Class CalendarCell
    Inherits DataGridViewTextBoxCell

    Public Sub New()
        Me.Style.Format = "dd/MM/yyyy"
    End Sub

    Public Overloads Overrides Sub InitializeEditingControl(ByVal rowIndex As Integer, ByVal initialFormattedValue As Object, ByVal dataGridViewCellStyle As DataGridViewCellStyle)
        MyBase.InitializeEditingControl(rowIndex, initialFormattedValue, dataGridViewCellStyle)
        ' The grid creates its editing control from EditType, so this cast holds only while
        ' EditType names CalendarEditingControl.
        Dim ctl As CalendarEditingControl = DirectCast(DataGridView.EditingControl, CalendarEditingControl)
        ' An empty cell, either Nothing or a database null, starts the picker at
        ' DefaultNewRowValue (the current date and time) instead of failing the Date conversion.
        If Me.Value Is Nothing OrElse TypeOf Me.Value Is DBNull Then
            ctl.Value = CType(Me.DefaultNewRowValue, Date)
        Else
            ctl.Value = CType(Me.Value, Date)
        End If
    End Sub

    Public Overrides ReadOnly Property EditType() As System.Type
        Get
            Return GetType(CalendarEditingControl)
        End Get
    End Property

    Public Overrides ReadOnly Property ValueType() As System.Type
        Get
            Return GetType(Date)
        End Get
    End Property

    Public Overrides ReadOnly Property DefaultNewRowValue() As Object
        Get
            Return Date.Now
        End Get
    End Property
End Class
