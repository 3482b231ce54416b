' Stand-in for the formula evaluator MpsSearch.Evaluator, which these machines cannot have. It
' evaluates the arithmetic of the formula strings that the document forms build from their
' fields (numbers with + - * / % and brackets, e.g. "12.5*4+(3/2)"), handing the expression on to
' DataTable.Compute, where % is the remainder.

Imports System.Globalization

Namespace Global.MpsSearch

    Public Class Evaluator

        ''' <summary>The value of the expression (a number as Double); an expression that is not arithmetic throws.</summary>
        Public Function Eval(ByVal expression As String) As Object
            If expression Is Nothing OrElse expression.Trim() = "" Then
                Throw New ArgumentException("The formula is empty.", "expression")
            End If
            Using dt As New DataTable
                dt.Locale = CultureInfo.InvariantCulture
                Dim objResult As Object = dt.Compute(expression, "")
                If TypeOf objResult Is Decimal OrElse TypeOf objResult Is Integer OrElse TypeOf objResult Is Long Then
                    Return Convert.ToDouble(objResult, CultureInfo.InvariantCulture)
                End If
                Return objResult
            End Using
        End Function

    End Class

End Namespace
