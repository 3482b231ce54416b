' Stand-in for the printer that Crystal Reports prints to (ReportDocument.PrintToPrinter and
' CrystalReportViewer.PrintReport). No printer is driven: each print is written as a text file
' into the folder "printed" beside the program (Application.StartupPath), named after the report
' and the time, so that what was printed can be read back.

Imports System.IO
Imports System.Text

Namespace Global.CrystalDecisions.CrystalReports.Engine

    Friend NotInheritable Class PrinterStandIn
        Private Shared intPrintCount As Integer = 0

        Private Sub New()
        End Sub

        Friend Shared ReadOnly Property PrintFolder() As String
            Get
                Return Path.Combine(System.Windows.Forms.Application.StartupPath, "printed")
            End Get
        End Property

        ''' <summary>Writes one printed copy; returns the file written.</summary>
        Friend Shared Function Print(ByVal printerName As String, ByVal reportName As String, ByVal text As String, ByVal margins As CrystalDecisions.Shared.PageMargins) As String
            Directory.CreateDirectory(PrintFolder)
            intPrintCount = intPrintCount + 1
            Dim strFile As String = Path.Combine(PrintFolder, reportName & "-" & DateTime.Now.ToString("yyyyMMdd-HHmmss") & "-" & intPrintCount.ToString() & ".txt")
            Dim sb As New StringBuilder
            sb.AppendLine("Printer: " & printerName)
            sb.AppendLine("Margins (twips): left " & margins.leftMargin & ", top " & margins.topMargin & ", right " & margins.rightMargin & ", bottom " & margins.bottomMargin)
            sb.AppendLine()
            sb.Append(text)
            File.WriteAllText(strFile, sb.ToString(), New UTF8Encoding(False))
            Return strFile
        End Function
    End Class

End Namespace
