' Stand-in for the formula evaluator MpsSearch.Evaluator, which these machines cannot have. It
' evaluates the arithmetic of the formula strings that the document forms build from their
' fields (numbers with + - * / % and brackets, e.g. "12.5*4+(3/2)"), handing the expression on to
' DataTable.Compute, where % is the remainder.

Imports System.Globalization

Namespace Global.MpsSearch

    Public Class Evaluator

        ''' <summary>The value of the expression; an expression that is not arithmetic throws.</summary>
        Public Function Eval(ByVal expression As String) As Object
            If expression Is Nothing OrElse expression.Trim() = "" Then
                Throw New ArgumentException("The formula is empty.", "expression")
            End If
            Using dt As New DataTable
                dt.Locale = CultureInfo.InvariantCulture
                Return dt.Compute(expression, "")
            End Using
        End Function

    End Class

End Namespace
