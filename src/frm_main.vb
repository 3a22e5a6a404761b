' Loads a daily climate series from an Excel workbook into the DGClima grid, and saves the grid to
' a workbook. The import reads, from labels, the worksheet column number for each field, opens the
' chosen file through Excel interop and copies one grid row per sheet row. It then fills ET0 in
' grid column 7 by the method in CB_ETmethod: Penman-Monteith through assignET0, Hargreaves-Samani
' from the temperature range and Radiation, or a column copied as given. The save handler passes
' the chosen path to saveExcelFile.
Imports ZedGraph 'imports for TreeView and ZedGraph
Imports System.Runtime.InteropServices
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Reflection
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.Data.OleDb


Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    Private Sub TS_import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_import.Click

        Dim m_xlApp As Excel.Application
        Dim m_xlWorkBook As Excel.Workbook
        Dim m_xlWorkSheet As Excel.Worksheet

        Dim doy, RH, sunhour As Integer
        Dim et0 As Integer
        Dim ws As Integer

        Dim ofd As New OpenFileDialog
        Dim I, rCount, row, day, month As Integer
        Dim selectedfile As String
        Dim myDate As Date
        Dim year, Tmin, Tmax, rain As Integer
        Dim TMean, Ra, elevation, lat As Single
        Dim ET0_missing As Boolean
        ofd.Filter = "Network files (*.xlsx)|*.xlsx"
        rCount = 0
        I = 0
        ' These label values are worksheet column numbers for each field, not dates or readings,
        ' and are used as the column index in every Cells lookup below.
        day = CInt(lblday.Text)
        month = CInt(lblmonth.Text)
        year = CInt(lblyear.Text)
        Tmin = CInt(lbltmin.Text)
        Tmax = CInt(lbltmax.Text)
        rain = CInt(lblrain.Text)

        Try
            ' Only Penman-Monteith and Assigned need extra column numbers. A non-numeric label
            ' here aborts with a message before any file dialog or Excel instance is opened.
            Select Case CB_ETmethod.Text

                Case "Penman-Monteith"

                    RH = CInt(lblrh.Text)
                    ws = CInt(lblWS.Text)
                    sunhour = CInt(lblSH.Text)
                Case "Assigned"
                    et0 = CInt(lblET0.Text)
            End Select
        Catch ex As Exception
            MessageBox.Show("Missing records or error in reading Penman-Monteith climate parameters")
            Exit Sub
        End Try

        If ofd.ShowDialog() = DialogResult.OK Then
            selectedfile = ofd.FileName

            m_xlApp = New Microsoft.Office.Interop.Excel.Application
            m_xlWorkBook = m_xlApp.Workbooks.Open(selectedfile) 'reading an excel file, claling the working book opening 
            m_xlWorkSheet = CType(m_xlWorkBook.ActiveSheet, Excel.Worksheet)

            label.Text = "Please wait!!!"
            DGClima.Rows.Clear() 'clear the data grid view

            row = 1 'initialize datagrid row count
            TStrip.Minimum = 0
            TStrip.Maximum = 365

            ' A record that cannot be read (an empty or invalid day, month or year, or a non-numeric
            ' value) stops the import with the grid emptied; Excel is quit either way.
            Try
                ' Sheet row I+1 is written to grid row I-1, so sheet row 1 is skipped as a header.
                ' For example, I=1 reads sheet row 2 into grid row 0.
                For I = 1 To m_xlWorkSheet.Rows.Count
                    rCount = rCount + 1
                    ' The progress bar's Maximum is 365, so its value is only moved for the first
                    ' 364 rows.
                    If I < 365 Then
                        TStrip.Value = I
                    End If

                    ' The loop ends at the first row whose fixed column 2 is empty, whatever
                    ' column numbers the labels gave.
                    If m_xlWorkSheet.Cells(I + 1, 2).value Is Nothing Then
                        Exit For
                    Else
                        DGClima.Rows.Add()
                        ' New Date throws on an impossible year, month or day, which the outer
                        ' Catch turns into an emptied grid and an error message.
                        myDate = New Date(CInt(m_xlWorkSheet.Cells(I + 1, year).value), CInt(m_xlWorkSheet.Cells(I + 1, month).value), CInt(m_xlWorkSheet.Cells(I + 1, day).value))
                        DGClima.Item(0, I - 1).Value = myDate.ToString("dd/MM/yyyy")


                        DGClima.Item(1, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, Tmin).value, 2)
                        DGClima.Item(2, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, Tmax).value, 2)

                        If CB_ETmethod.Text = "Penman-Monteith" Then
                            DGClima.Item(3, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, RH).value, 2)
                            DGClima.Item(4, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, ws).value, 2)
                            DGClima.Item(5, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, sunhour).value, 2)
                        End If
                        DGClima.Item(6, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, rain).value, 2)

                        ' If a row's ET0 cannot be computed, column 7 is left blank, the import
                        ' goes on with the next row and the user is told at the end.
                        Try

                            Dim tmin1, tmax1, tRH, twind, tsunhour As Single
                            ' ET0 is computed from the grid's two-decimal formatted strings, not
                            ' the raw cell values.
                            tmin1 = CSng(DGClima.Item(1, I - 1).Value)
                            tmax1 = CSng(DGClima.Item(2, I - 1).Value)
                            TMean = (tmin1 + tmax1) / 2
                            'this is the difinition of tmin,tmax, rh, etc
                            doy = myDate.DayOfYear
                            Select Case CB_ETmethod.Text
                                Case "Penman-Monteith"
                                    ' Latitude and elevation are re-read for every row, so an
                                    ' unreadable text box marks ET0 missing on each row instead of
                                    ' stopping the import.
                                    lat = CSng(Lat_txt.Text)
                                    Ra = Radiation(doy, lat)
                                    tRH = CSng(DGClima.Item(3, I - 1).Value)
                                    twind = CSng(DGClima.Item(4, I - 1).Value)
                                    tsunhour = CSng(DGClima.Item(5, I - 1).Value)
                                    elevation = CSng(Land_txt.Text)
                                    DGClima.Item(7, I - 1).Value = FormatNumber(assignET0(tmin1, tmax1, twind, tRH, tsunhour, lat, elevation, doy), 2)
                                Case "Hargreaves-Samani"
                                    lat = CSng(Lat_txt.Text)
                                    Ra = Radiation(doy, lat)
                                    ' Hargreaves-Samani: 0.0023 × √(Tmax−Tmin) × (TMean+17.8) ×
                                    ' Ra. With Tmin 10 and Tmax 26, the range is 16 and its root
                                    ' is 4, and TMean is 18. This gives 0.0023 × 4 × 35.8 ≈ 0.329
                                    ' × Ra.
                                    DGClima.Item(7, I - 1).Value = FormatNumber(0.0023 * (tmax1 - tmin1) ^ 0.5 * (TMean + 17.8) * Ra, 2)
                                Case "Assigned"
                                    ' The Assigned method copies ET0 from the sheet column whose
                                    ' number came from lblET0.
                                    DGClima.Item(7, I - 1).Value = FormatNumber(m_xlWorkSheet.Cells(I + 1, et0).value, 2)

                            End Select
                        Catch ex As Exception
                            ET0_missing = True
                        End Try

                    End If
                Next
                ' ET0_missing starts False on each click, so this warning only reflects rows from
                ' this import.
                If ET0_missing Then MessageBox.Show("ET0 could not be calculated for some records, check the latitude and land elevation", "SIM")
                MessageBox.Show("Climate file was successfully uploaded", "SIM")
            Catch ex As Exception
                DGClima.Rows.Clear()
                MessageBox.Show("Missing records or error in reading the climate file", "SIM")
            Finally
                m_xlApp.Quit()
            End Try

        End If

        ' Reached whether the dialog was accepted or cancelled, so the status text and progress
        ' bar are always reset.
        label.Text = ""
        TStrip.Value = 0

    End Sub

    Private Sub TS_save_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TS_save.Click
        Dim sfd As New SaveFileDialog
        sfd.Filter = "Excel File|*.xlsx"
        sfd.Title = "Save an Excel File"
        sfd.ShowDialog()
        ' An empty FileName means the dialog was cancelled, so nothing is written.
        If sfd.FileName <> "" Then saveExcelFile(sfd.FileName)
    End Sub


End Class
