' Writes the form's current results into a new Excel workbook through late-bound COM automation
' and saves it under the given file name. The one method fills the first worksheet from top to
' bottom. It writes a title, then a ten-column summary block read from DG_summary, then a table
' with one sheet row per DGplant row. Fifteen fixed columns come from DGplant, DGsoil and DGwater.
' Extra columns are appended only for the checked boxes Chk_salinity, Chk_Ecoli and Chk_nutrients,
' in that order, with values read from DGquality, DG_N and DG_P at the same row index as DGplant.
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form


#Region "functions"
    ''' <summary>
    ''' Builds the whole sheet in one pass and then saves it. Nothing is returned, and any failure
    ''' is shown to the user by the Catch instead of reaching the caller. FileName goes straight to
    ''' SaveAs, so its folder and extension are whatever the caller passes.
    ''' </summary>
    Sub saveresultsFile(ByVal FileName As String)

        ' Declared As Object, so every member used below (screenupdating, workbooks, cells,
        ' SaveAs, quit) is resolved at run time. That needs late binding to be allowed (Option
        ' Strict Off) and Excel to be registered for COM automation on the machine.
        Dim ExcelApp As Object
        Dim ExcelBook As Object
        Dim row As Integer
        ' Holds the column that was just filled. It starts at 15, the last fixed header, and is
        ' incremented before each optional header is written.
        Dim headerColumn As Integer
        ' Reset to 15 at the start of every data row, then advanced through the same checked
        ' blocks as headerColumn.
        Dim dataColumn As Integer

        Try

            'Open the excel application 
            ExcelApp = CreateObject("Excel.Application")
            ExcelApp.screenupdating = True
            ' The Excel window is shown while the cells are being filled. On the error path it
            ' stays open with the partly written sheet, because quit is only reached after SaveAs.
            ExcelApp.Visible = True
            ' The new workbook is kept in ExcelBook for SaveAs, while every write below goes
            ' through workbooks(1). The two must name the same workbook for the saved file to hold
            ' the data.
            ExcelBook = ExcelApp.workbooks.add


            Dim ExcelSheets As Integer
            ' Each of the three cases runs once, in order, so the loop amounts to writing sheet
            ' rows 1, 2 and 3 one after another. Sheet row 4 is left empty as a gap before the
            ' table headers at row 5.
            For ExcelSheets = 1 To 3 Step 1
                Select Case ExcelSheets

                    Case 1
                        ExcelApp.workbooks(1).worksheets(1).cells(1, 1).value = "Summary table"

                    Case 2
                        ' Ten summary headers go in columns 1 to 10, and case 3 fills the cell
                        ' under each one. A header added here needs a matching value in the same
                        ' column there.
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 1).value = "Transpiration (mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 2).value = "Soil evaporation (mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 3).value = "Drainage (mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 4).value = "Runoff (mm)"


                        ExcelApp.workbooks(1).worksheets(1).cells(2, 5).value = "Rain (mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 6).value = "tr/trmax"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 7).value = "Irrigation (mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 8).value = "Leaching volume (mm)"

                        ExcelApp.workbooks(1).worksheets(1).cells(2, 9).value = "Fresh water volume(mm)"
                        ExcelApp.workbooks(1).worksheets(1).cells(2, 10).value = "% CALTEVO"

                    Case 3
                        ' Only the first index changes, from 0 to 9, while the second stays 0, so
                        ' one summary record is spread across sheet row 3. For example, the value
                        ' at (5, 0) lands in column 6, under tr/trmax.
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 1).value = DG_summary(0, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 2).value = DG_summary(1, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 3).value = DG_summary(2, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 4).value = DG_summary(3, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 5).value = DG_summary(4, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 6).value = DG_summary(5, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 7).value = DG_summary(6, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 8).value = DG_summary(7, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 9).value = DG_summary(8, 0).Value
                        ExcelApp.workbooks(1).worksheets(1).cells(3, 10).value = DG_summary(9, 0).Value

                End Select

            Next


            'save to excel
            ' -----------------------------------------------------------------------------------------------
            For row = 0 To DGplant.Rows.Count Step 1


                'find the row to enter new data
                If row = 0 Then

                    ' The loop runs from 0 to DGplant.Rows.Count inclusive, which makes Count + 1
                    ' passes: pass 0 writes only these headers at sheet row 5, and each later pass
                    ' writes one grid row. With an empty DGplant, only this header row appears.
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 1).value = "Date"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 2).value = "DAP"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 3).value = "GS"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 4).value = "Canopy (%)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 5).value = "Root (m)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 6).value = "Tr (%)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 7).value = "Es (%)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 8).value = "wc 1 (mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 9).value = "wc 2 (mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 10).value = "wc 3 (mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 11).value = "Rain(mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 12).value = "Irrigation(mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 13).value = "Drainage (mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 14).value = "Runoff (mm)"
                    ExcelApp.workbooks(1).worksheets(1).cells(5, 15).value = "ETc (mm)"


                    'save soil nutrents and quality information
                    headerColumn = 15
                    ' The optional blocks go left to right in the fixed order salinity, Ecoli,
                    ' nutrients, and each takes the columns right after the previous checked
                    ' block. With all three checked, the headers end at column 15 + 2 + 3 + 17 =
                    ' 37. With only nutrients checked, they fill columns 16 to 32.
                    If Chk_salinity.Checked = True Then

                        headerColumn = headerColumn + 1
                        'salinity
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "ECe (dS/m)"

                        headerColumn = headerColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Leaching volume (mm)"


                    End If

                    ' With salinity off, these three headers take columns 16 to 18. With salinity
                    ' on, they move to columns 18 to 20.
                    If Chk_Ecoli.Checked = True Then

                        headerColumn = headerColumn + 1
                        'Ecoli
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "CFU/Rootzone"

                        headerColumn = headerColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "CFU leached"

                        headerColumn = headerColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "CFU/ g soil"

                    End If


                    ' Writes seventeen headers: nine nitrogen, six phosphorus, then N_uptake and
                    ' P_uptake. The data block must keep this exact order, or values shift under
                    ' the wrong titles.
                    If Chk_nutrients.Checked = True Then

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgN_fresh (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgN_stable (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgN_active (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "NO3 (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "NH4 (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Nitrification (kg/ha)"


                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Denitrification (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Volatilization (kg/ha)"

                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "NO3 leached (kg/ha)"


                        ' Phosphorus headers begin only after all nine nitrogen headers. When
                        ' nutrients is the only block checked, that is column 25.
                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgP_fresh (kg/ha)"

                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgP_stable (kg/ha)"

                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "OrgP_active (kg/ha)"

                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "P_solution (kg/ha)"

                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Mineral P_stable (kg/ha)"
                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "Mineral P_active (kg/ha)"

                        ' N_uptake comes after the phosphorus headers, not next to the other
                        ' nitrogen headers, so its value is read out of sequence in the data
                        ' block.
                        headerColumn = headerColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "N_uptake (kg/ha)"
                        headerColumn = headerColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5, headerColumn).value = "P_uptake (kg/ha)"


                    End If

                Else

                    ' Grid row row - 1 goes to sheet row 5 + row, so grid index 0 lands on sheet
                    ' row 6, right under the headers. With DGplant.Rows.Count = 3, the data fill
                    ' sheet rows 6 to 8. Sheet columns 1 to 7 copy DGplant columns 0 to 6 in
                    ' order.
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 1).value = DGplant.Item(0, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 2).value = DGplant.Item(1, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 3).value = DGplant.Item(2, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 4).value = DGplant.Item(3, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 5).value = DGplant.Item(4, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 6).value = DGplant.Item(5, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 7).value = DGplant.Item(6, row - 1).Value
                    ' DGsoil and the other grids are read at the same row index as DGplant, so
                    ' each needs at least as many rows as DGplant. An index past a grid's last row
                    ' raises an exception, and the export stops in the Catch with the rows written
                    ' so far. DGsoil column 0 is not exported; columns 1 to 3 fill sheet columns 8
                    ' to 10.
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 8).value = DGsoil.Item(1, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 9).value = DGsoil.Item(2, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 10).value = DGsoil.Item(3, row - 1).Value
                    ' DGwater columns 1 to 5 fill sheet columns 11 to 15, again skipping column 0.
                    ' This completes the fifteen fixed columns that dataColumn starts from.
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 11).value = DGwater.Item(1, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 12).value = DGwater.Item(2, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 13).value = DGwater.Item(3, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 14).value = DGwater.Item(4, row - 1).Value
                    ExcelApp.workbooks(1).worksheets(1).cells(5 + row, 15).value = DGwater.Item(5, row - 1).Value

                    ' This counter must step through the same checkboxes and increments, in the
                    ' same order, as headerColumn did for the headers. Otherwise the values shift
                    ' under the wrong titles.
                    dataColumn = 15

                    'save soil nutrents and quality information
                    If Chk_salinity.Checked = True Then
                        ' Salinity values come from DGquality columns 2 and 3. Columns 0 and 1 of
                        ' DGquality are never exported.
                        dataColumn = dataColumn + 1
                        'salinity
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DGquality.Item(2, row - 1).Value
                        dataColumn = dataColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DGquality.Item(3, row - 1).Value


                    End If
                    ' The Ecoli block reads DGquality columns 4 to 6. When this box is checked,
                    ' DGquality therefore needs at least seven columns, whether or not salinity is
                    ' checked.
                    If Chk_Ecoli.Checked = True Then
                        dataColumn = dataColumn + 1
                        'Ecoli
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DGquality.Item(4, row - 1).Value
                        dataColumn = dataColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DGquality.Item(5, row - 1).Value
                        dataColumn = dataColumn + 1
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DGquality.Item(6, row - 1).Value

                    End If


                    ' Uses the same seventeen increments as the header block. In a row with only
                    ' nutrients checked, DG_N column 1 goes to sheet column 16 and the last value,
                    ' DG_P column 7, goes to column 32.
                    If Chk_nutrients.Checked = True Then
                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(1, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(2, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(3, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(4, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(5, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(6, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(7, row - 1).Value
                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(8, row - 1).Value

                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(9, row - 1).Value

                        ' Phosphorus values start at DG_P column 1 and skip column 0, just as the
                        ' other grids skip theirs.
                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(1, row - 1).Value

                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(2, row - 1).Value

                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(3, row - 1).Value
                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(4, row - 1).Value

                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(5, row - 1).Value

                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(6, row - 1).Value

                        ' DG_N column 10 is written after the six DG_P values, not after DG_N
                        ' column 9, so that it lines up under the N_uptake header.
                        dataColumn = dataColumn + 1
                        'nitrogen
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_N.Item(10, row - 1).Value

                        ' This is the last optional value of the row, and it sits under P_uptake.
                        ' With all three blocks checked, it lands in column 37, matching the last
                        ' header. After the loop the workbook is saved to FileName and Excel is
                        ' closed.
                        dataColumn = dataColumn + 1
                        'phosphorus
                        ExcelApp.workbooks(1).worksheets(1).cells(5 + row, dataColumn).value = DG_P.Item(7, row - 1).Value


                    End If

                End If

            Next

            'save to excel
            ' -----------------------------------------------------------------------------------------------
            ExcelBook.SaveAs(FileName)

            'Close Excel
            ExcelApp.quit()

            'release the reference
            ExcelApp = Nothing

        Catch ex As Exception

            ' Every exception raised in the Try block ends here, not only a locked or open file, so
            ' the message carries its cause. SaveAs and quit are skipped on that path.
            MessageBox.Show("Couldn't save the xlsx file! check that the xlsx file is not open or in use" & vbCrLf & ex.Message)

        End Try

    End Sub

#End Region

End Class
