Imports System.Data.OleDb
Imports System.IO.Compression
Imports System.Text

''' <summary>The ACE Excel connection of the customer import (frmImportCustomer), read through ExcelDataReader.</summary>
Public Class ExcelTests

    ''' <summary>A small .xlsx: each sheet is a list of rows of inline text or numbers.</summary>
    Private Shared Sub WriteXlsx(file As String, sheets As Dictionary(Of String, Object()()))
        Using zip = ZipFile.Open(file, ZipArchiveMode.Create)
            ' Each part is written as its own zip entry in UTF-8 without a byte-order mark; the
            ' writer is disposed before the next entry is created.
            Dim add = Sub(name As String, text As String)
                          Using w As New StreamWriter(zip.CreateEntry(name).Open(), New UTF8Encoding(False))
                              w.Write(text)
                          End Using
                      End Sub
            ' These three builders gather, across all sheets, the content-type overrides, the
            ' workbook's sheet list and its relationships. They are closed and written only after
            ' the loop, once every sheet has been listed.
            Dim types As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><Types xmlns=""http://schemas.openxmlformats.org/package/2006/content-types""><Default Extension=""rels"" ContentType=""application/vnd.openxmlformats-package.relationships+xml""/><Default Extension=""xml"" ContentType=""application/xml""/><Override PartName=""/xl/workbook.xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.sheet.main+xml""/>")
            Dim book As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><workbook xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main"" xmlns:r=""http://schemas.openxmlformats.org/officeDocument/2006/relationships""><sheets>")
            Dim rels As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships"">")
            ' n is a 1-based counter that ties each sheet's file name, sheetId and rId together.
            ' For example, the second sheet gets sheet2.xml, sheetId 2 and rId2.
            Dim n = 0
            For Each s In sheets
                n += 1
                types.Append("<Override PartName=""/xl/worksheets/sheet" & n & ".xml"" ContentType=""application/vnd.openxmlformats-officedocument.spreadsheetml.worksheet+xml""/>")
                ' Sheets are listed in the order the dictionary enumerates them. The test below
                ' writes Zed before Customer.
                book.Append("<sheet name=""" & s.Key & """ sheetId=""" & n & """ r:id=""rId" & n & """/>")
                rels.Append("<Relationship Id=""rId" & n & """ Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/worksheet"" Target=""worksheets/sheet" & n & ".xml""/>")
                Dim data As New StringBuilder("<?xml version=""1.0"" encoding=""UTF-8""?><worksheet xmlns=""http://schemas.openxmlformats.org/spreadsheetml/2006/main""><sheetData>")
                For r = 0 To s.Value.Length - 1
                    data.Append("<row r=""" & (r + 1) & """>")
                    For c = 0 To s.Value(r).Length - 1
                        ' The column letter comes from the index: c=0 gives "A" and c=1 gives "B",
                        ' which holds for up to 26 columns. The row number is r+1, so the first
                        ' row of data is row 1.
                        Dim cell = ChrW(65 + c) & (r + 1)
                        Dim v = s.Value(r)(c)
                        If TypeOf v Is String Then
                            ' Strings are stored as inline strings, so the package needs no
                            ' shared-strings part.
                            data.Append("<c r=""" & cell & """ t=""inlineStr""><is><t>" & v & "</t></is></c>")
                        Else
                            ' Every non-string value goes through CDbl and the invariant culture,
                            ' so the decimal separator is "." on any machine. For example, 98200.0
                            ' is written as 98200.
                            data.Append("<c r=""" & cell & """><v>" & CDbl(v).ToString(Globalization.CultureInfo.InvariantCulture) & "</v></c>")
                        End If
                    Next
                    data.Append("</row>")
                Next
                add("xl/worksheets/sheet" & n & ".xml", data.Append("</sheetData></worksheet>").ToString())
            Next
            add("[Content_Types].xml", types.Append("</Types>").ToString())
            add("_rels/.rels", "<?xml version=""1.0"" encoding=""UTF-8""?><Relationships xmlns=""http://schemas.openxmlformats.org/package/2006/relationships""><Relationship Id=""rId1"" Type=""http://schemas.openxmlformats.org/officeDocument/2006/relationships/officeDocument"" Target=""xl/workbook.xml""/></Relationships>")
            add("xl/workbook.xml", book.Append("</sheets></workbook>").ToString())
            add("xl/_rels/workbook.xml.rels", rels.Append("</Relationships>").ToString())
        End Using
    End Sub

    <Fact>
    Public Sub SheetsAreTablesAndTheFirstRowNamesTheColumns()
        ' A fresh GUID-named folder keeps runs apart, and the Finally block deletes it even when
        ' an assertion fails.
        Dim folder = Path.Combine(Path.GetTempPath(), "briteLioXls_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Try
            Dim file = Path.Combine(folder, "Customers.xlsx")
            ' Zed is written first, yet the assertion below expects Customer$ as the first schema
            ' row. The test therefore expects the schema rows ordered by name, not by their order
            ' in the workbook.
            WriteXlsx(file, New Dictionary(Of String, Object()()) From {
                {"Zed", {New Object() {"x"}}},
                {"Customer", {New Object() {"Name", "Phone"}, New Object() {"Asha", 98200.0}, New Object() {"Ravi", 98300.0}}}})
            ' As frmImportCustomer opens it.
            Dim con As New OleDbConnection("Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & file & ";Extended Properties=""Excel 12.0;HDR=YES;""")
            con.Open()
            Dim schema = con.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, Nothing)
            ' Sheet names come back as table names with a trailing "$".
            Dim sheet = schema.Rows(0)("TABLE_NAME").ToString()
            Assert.Equal("Customer$", sheet)
            ' The connection is closed here, so Fill has to open it and close it again by itself.
            con.Close()
            Dim da As New OleDbDataAdapter("select * from [" & sheet & "]", con)
            ' This mapping is what Fill(ds) looks up for its default source name "Table". The test
            ' checks it through the table name asserted below.
            da.TableMappings.Add("Table", "TestTable")
            Dim ds As New DataSet
            da.Fill(ds)
            Dim t = ds.Tables(0)
            Assert.Equal("TestTable", t.TableName)
            ' With HDR=YES the Name/Phone row becomes the column names, so three written rows give
            ' two data rows.
            Assert.Equal(2, t.Rows.Count)
            Assert.Equal("Ravi", t.Rows(1)("Name"))
            ' The number 98200.0 stored in the cell reads back and prints as "98200".
            Assert.Equal("98200", t.Rows(0)("Phone").ToString())
            ' A sheet that is not in the workbook must make Fill throw rather than return an empty
            ' table.
            Assert.ThrowsAny(Of Exception)(Sub() Call New OleDbDataAdapter("select * from [Nothere$]", con).Fill(New DataSet))
        Finally
            Directory.Delete(folder, True)
        End Try
    End Sub

End Class
