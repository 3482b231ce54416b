' Lets the user pick a working financial year, shown as "2024 to 2025" and stored in strInvYear as
' "2024/25", and keeps it per user in the Working_dates table. Load fills the list and, if the
' user already has a saved row, preselects its year and sets chkEnable.Enabled. Save later reads
' chkEnable.Enabled to choose between updating that row and inserting a new one. Save and Cancel
' both map the combo text into strInvYear, but only Save writes to the database and then asks
' frmNewMain to recheck its working dates.
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.OleDb


Public Class frmSelectDate
    ''' <summary>
    ''' Shared by Load and Save. Each closes it first if it is not closed, so an earlier open
    ''' connection does not make Open fail.
    ''' </summary>
    Dim con As New OleDbConnection(constr)

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click, picClose.Click
        Try

            ' Set before anything else, so the main window sees "Updated" even though Cancel saves
            ' nothing. strChkedWrkDates is left alone here.
            frmNewMain.strEnableWorkIng = "Updated"

            ' Cancel still maps the combo text into strInvYear. For example, "2021 to 2022" passes
            ' the pattern and list check and gives "2021" & "/" & "22" = "2021/22". Text outside
            ' the list leaves strInvYear unchanged.
            If CmbFinan.Text = "2012 to 2013" Then
                strInvYear = "2012/13"
            ElseIf CmbFinan.Text = "2013 to 2014" Then
                strInvYear = "2013/14"
            ElseIf CmbFinan.Text = "2014 to 2015" Then
                strInvYear = "2014/15"
            ElseIf CmbFinan.Text = "2015 to 2016" Then
                strInvYear = "2015/16"
            ElseIf CmbFinan.Text = "2016 to 2017" Then
                strInvYear = "2016/17"
            ElseIf CmbFinan.Text = "2017 to 2018" Then
                strInvYear = "2017/18"

            ElseIf CmbFinan.Text = "2018 to 2019" Then
                strInvYear = "2018/19"


            ElseIf CmbFinan.Text = "2019 to 2020" Then
                strInvYear = "2019/20"

            ElseIf CmbFinan.Text Like "#### to ####" AndAlso CmbFinan.Items.Contains(CmbFinan.Text) Then
                strInvYear = Strings.Left(CmbFinan.Text, 4) & "/" & Strings.Right(CmbFinan.Text, 2)
            End If
            Me.Close()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Save accepts only text that exactly matches one of the items added below; a year after
    ''' 2019/20 is read from its text.
    ''' </summary>
    Private Sub frmSelectDate_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        CmbFinan.ForeColor = Color.FromArgb(114, 115, 118)
        CmbFinan.Items.Clear()
        CmbFinan.Text = ""
        CmbFinan.SelectedIndex = -1

        CmbFinan.Items.Add("2012 to 2013")
        CmbFinan.Items.Add("2013 to 2014")
        CmbFinan.Items.Add("2014 to 2015")
        CmbFinan.Items.Add("2015 to 2016")
        CmbFinan.Items.Add("2016 to 2017")
        CmbFinan.Items.Add("2017 to 2018")
        CmbFinan.Items.Add("2018 to 2019")
        ' The list runs on to the current financial year.
        For iYr As Integer = 2019 To Date.Today.AddMonths(-3).Year
            ' AddMonths(-3) moves the cutover to April: in March the computed year is still the
            ' previous one, so the item for the new year only appears from April. The loop starts
            ' at 2019 because the items up to "2018 to 2019" are added above.
            CmbFinan.Items.Add(iYr & " to " & (iYr + 1))
        Next

        Dim sqlCmd As New OleDbCommand
        Dim da As New OleDbDataAdapter
        Dim ds As New DataSet()
        Dim i As Integer = 0
        Try
            If con.State <> ConnectionState.Closed Then
                con.Close()
            End If
            con.Open()
            sqlCmd.Connection = con
            sqlCmd.CommandText = "Select * from Working_dates where User_Id=?"
            ' A non-numeric strLoginID throws here, and the empty Catch then leaves the list with
            ' nothing selected.
            sqlCmd.Parameters.AddWithValue("?", CLng(strLoginID))
            da.SelectCommand = sqlCmd
            da.Fill(ds, "Working_dates")
            ' With i fixed at 0, this only asks whether any row came back. Only the first row is
            ' read: column 0 holds the year and column 1 the enable flag.
            If i <= ds.Tables("Working_dates").Rows.Count - 1 Then
                If (ds.Tables("Working_dates").Rows(0).Item(0)) = "2012/13" Then
                    CmbFinan.Text = "2012 to 2013"
                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2013/14" Then
                    CmbFinan.Text = "2013 to 2014"
                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2014/15" Then
                    CmbFinan.Text = "2014 to 2015"
                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2015/16" Then
                    CmbFinan.Text = "2015 to 2016"
                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2016/17" Then
                    CmbFinan.Text = "2016 to 2017"
                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2017/18" Then
                    CmbFinan.Text = "2017 to 2018"

                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2018/19" Then
                    CmbFinan.Text = "2018 to 2019"


                ElseIf (ds.Tables("Working_dates").Rows(0).Item(0)) = "2019/20" Then
                    CmbFinan.Text = "2019 to 2020"

                ElseIf ds.Tables("Working_dates").Rows(0).Item(0).ToString Like "####/##" Then
                    ' Later years are rebuilt from the first four characters: "2021/22" gives
                    ' "2021" & " to " & (2021 + 1) = "2021 to 2022".
                    CmbFinan.Text = Strings.Left(ds.Tables("Working_dates").Rows(0).Item(0), 4) & " to " & (Val(Strings.Left(ds.Tables("Working_dates").Rows(0).Item(0), 4)) + 1)
                End If

                If (ds.Tables("Working_dates").Rows(0).Item(1)) = "Enabled" Then
                Else
                    chkEnable.Checked = True
                    chkEnable.Enabled = True

                End If
                ' Set True whenever a row exists, whatever column 1 holds. Save takes it as the
                ' sign that an Update is needed rather than an Insert.
                chkEnable.Enabled = True

            Else

                Dim dt As Date = Date.Now
                Dim strday As String
                strday = dt.Year
                Dim strRestday As String = ""
                If strday = "2012/13" Then
                    CmbFinan.Text = "2012 to 2013"
                ElseIf strday = "2013/14" Then
                    CmbFinan.Text = "2013 to 2014"
                ElseIf strday = "2014/15" Then
                    CmbFinan.Text = "2014 to 2015"
                ElseIf strday = "2015/16" Then
                    CmbFinan.Text = "2015 to 2016"
                ElseIf strday = "2016/17" Then
                    CmbFinan.Text = "2016 to 2017"
                ElseIf strday = "2017/18" Then
                    CmbFinan.Text = "2017 to 2018"

                ElseIf strday = "2018/19" Then
                    CmbFinan.Text = "2018 to 2019"

                ElseIf strday = "2019/20" Then
                    CmbFinan.Text = "2019 to 2020"

                End If
                ' No saved row, so leaving the box disabled makes Save insert one for this user.
                chkEnable.Enabled = False
            End If

        Catch ex As Exception
        End Try
        ' Focus starts on Save rather than on the combo box.
        btnSave.Select()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        ' Same mapping as in Cancel. The list check on the fallback keeps typed text out of
        ' strInvYear unless it exactly equals an item.
        If CmbFinan.Text = "2012 to 2013" Then
            strInvYear = "2012/13"
        ElseIf CmbFinan.Text = "2013 to 2014" Then
            strInvYear = "2013/14"
        ElseIf CmbFinan.Text = "2014 to 2015" Then
            strInvYear = "2014/15"
        ElseIf CmbFinan.Text = "2015 to 2016" Then
            strInvYear = "2015/16"
        ElseIf CmbFinan.Text = "2016 to 2017" Then
            strInvYear = "2016/17"
        ElseIf CmbFinan.Text = "2017 to 2018" Then
            strInvYear = "2017/18"

        ElseIf CmbFinan.Text = "2018 to 2019" Then
            strInvYear = "2018/19"


        ElseIf CmbFinan.Text = "2019 to 2020" Then
            strInvYear = "2019/20"
        ElseIf CmbFinan.Text Like "#### to ####" AndAlso CmbFinan.Items.Contains(CmbFinan.Text) Then
            strInvYear = Strings.Left(CmbFinan.Text, 4) & "/" & Strings.Right(CmbFinan.Text, 2)
        End If
        ' The label takes the combo text as it stands, before the blank and list checks below run.
        frmNewMain.lblWorkYr.Text = "Working On : " & CmbFinan.Text


        If isBlank(CmbFinan.Text) Then
            frmMessgage.lblMessage.Text = "Please Select Working Year"
            frmMessgage.ShowDialog(Me)
            CmbFinan.Select()

        Else

            Dim i As Integer = 0

            ' Counts exact matches among the items. The list has no duplicates, so i ends as 0 or
            ' 1, and 0 means the text was typed outside the list.
            For iM As Integer = 0 To CmbFinan.Items.Count - 1

                If CmbFinan.Text = (CmbFinan.Items.Item(iM).ToString) Then
                    i = i + 1
                End If
            Next

            If i = 0 Then
                frmMessgage.lblMessage.Text = "Please Select Valid Working Year"
                frmMessgage.ShowDialog(Me)
                CmbFinan.Select()
                Exit Sub
            Else

                Dim sqlCmd As New OleDbCommand

                Try
                    If con.State <> ConnectionState.Closed Then
                        con.Close()
                    End If
                    con.Open()
                    sqlCmd.Connection = con
                    ' The box is never shown: a year saved here is one the user chose, kept as
                    ' 'Enabled' so that the main window's check does not put the calendar's year back.
                    chkEnable.Checked = False
                    ' Here Enabled only records whether Load found a row: True updates that row,
                    ' False inserts a new one.
                    If chkEnable.Enabled = True Then
                        If chkEnable.Checked = True Then
                            sqlCmd.CommandText = "Update Working_dates set wrk_dts=?,wrk_Enable='Disable' where User_Id=?"
                        Else
                            sqlCmd.CommandText = "Update Working_dates set wrk_dts=?,wrk_Enable='Enabled' where User_Id=?"

                        End If
                    Else
                        If chkEnable.Checked = True Then
                            ' The Insert names no columns, so the table's columns must run year,
                            ' flag, user id to line up with the two parameters below.
                            sqlCmd.CommandText = "Insert into Working_dates values(?,'Disable',?)"
                        Else
                            sqlCmd.CommandText = "Insert into Working_dates values(?,'Enabled',?)"
                        End If

                    End If
                    ' OLE DB binds parameters by position, not by name. The year must therefore be
                    ' added before the user id to match the ? marks in every branch.
                    sqlCmd.Parameters.AddWithValue("?", strInvYear)
                    sqlCmd.Parameters.AddWithValue("?", CLng(strLoginID))
                    sqlCmd.ExecuteNonQuery()

                    ' The Done dialog shows only if the write succeeded. A failure is shown and
                    ' the dialog stays open, so the main window is not refreshed as if it was saved.
                    frmDone.ShowDialog(Me)

                Catch ex As Exception
                    ' A failed write shows the provider's message and returns before the main
                    ' window is told anything.
                    frmMessgage.lblMessage.Text = ex.Message
                    frmMessgage.ShowDialog(Me)
                    Exit Sub
                End Try
                ' Blocks the UI thread for one second before the main window is notified.
                Threading.Thread.Sleep(1000)
                ' Both flags are already "Updated" when WorkingDatesChecking runs, and the form
                ' closes afterwards.
                frmNewMain.strChkedWrkDates = "Updated"
                frmNewMain.strEnableWorkIng = "Updated"
                frmNewMain.WorkingDatesChecking()
                Me.Close()

            End If

        End If


    End Sub

End Class
