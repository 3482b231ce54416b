''' <summary>
''' Grid column whose cells are CalendarCell instances; it is built from a CalendarCell template and
''' rejects unrelated cell templates.
''' </summary>
Public Class CalendarColumn
    Inherits DataGridViewColumn

    Public Sub New()
        MyBase.New(New CalendarCell())
    End Sub

    Public Overrides Property CellTemplate() As DataGridViewCell
        Get
            Return MyBase.CellTemplate
        End Get
        Set(ByVal value As DataGridViewCell)
            ' Nothing passes this check. Otherwise the template's type must be one that a
            ' CalendarCell can be assigned to, so a CalendarCell passes while a
            ' DataGridViewCheckBoxCell throws.
            If value IsNot Nothing AndAlso value.GetType().IsAssignableFrom(GetType(CalendarCell)) = False Then
                Throw New InvalidCastException("Must be a CalendarCell")
            End If
            MyBase.CellTemplate = value
        End Set
    End Property
End Class
