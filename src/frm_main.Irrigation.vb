' Handles the irrigation side of the main form. It exports the irrigation grid to a new Excel
' workbook and loads a named irrigation schedule from the local Access database into four timing
' and amount scroll-bar sets. It also shows or hides the salinity and E. coli panels together with
' their grid columns, and passes keystrokes from parameter text boxes to shared numeric key
' handlers. Each scroll handler copies its bar's value into the matching label, so label and bar
' show the same number after a user scroll.
Imports ZedGraph
Imports System.Data.OleDb
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drives Excel through late binding with CreateObject, so no Excel type library reference is
    ''' needed. The caller supplies the full target path, which is passed unchanged to SaveAs.
    ''' </summary>
    Sub saveirriFile(ByVal FileName As String)
        Dim xlApp As Object
        Dim xlBook As Object
        Dim Ex As Exception
        xlApp = CreateObject("Excel.Application")
        xlApp.screenupdating = True
        ' Excel is made visible and keeps screen updating on, so the user watches the sheet fill
        ' cell by cell.
        xlApp.Visible = True
        xlBook = xlApp.workbooks.add

        ' The loop runs from 0 to Rows.Count inclusive because pass 0 writes the header. For
        ' example, with 3 grid rows, pass 0 fills sheet row 1, and passes 1 to 3 copy grid rows 0
        ' to 2 into sheet rows 2 to 4.
        For i = 0 To DG_irr.Rows.Count
            If i = 0 Then
                xlApp.workbooks(1).worksheets(1).cells(1, 1).value = "DAP"
                xlApp.workbooks(1).worksheets(1).cells(1, 2).value = "Volume (mm)"
                xlApp.workbooks(1).worksheets(1).cells(1, 3).value = "E.coli (CFU/100ml)"
                xlApp.workbooks(1).worksheets(1).cells(1, 4).value = "ECw (dS/m)"'EC
                xlApp.workbooks(1).worksheets(1).cells(1, 5).value = "Ammonia-N (g/m3)"'ammonia-N
                xlApp.workbooks(1).worksheets(1).cells(1, 6).value = "Nitrate (g/m3)" 'nitrate-N
                xlApp.workbooks(1).worksheets(1).cells(1, 7).value = "Org-N (g/m3)"'org-N
                xlApp.workbooks(1).worksheets(1).cells(1, 8).value = "Ortho-P (g/m3)"'ortho-P
                xlApp.workbooks(1).worksheets(1).cells(1, 9).value = "Org-P (g/m3)"'org-P
            Else
                ' Sheet column c takes grid column c for c = 1 to 9, so grid column 0 is never
                ' exported. The header order above must match the grid's column order.
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 1).value = DG_irr.Item(1, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 2).value = DG_irr.Item(2, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 3).value = DG_irr.Item(3, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 4).value = DG_irr.Item(4, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 5).value = DG_irr.Item(5, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 6).value = DG_irr.Item(6, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 7).value = DG_irr.Item(7, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 8).value = DG_irr.Item(8, i - 1).Value
                xlApp.workbooks(1).worksheets(1).cells(i + 1, 9).value = DG_irr.Item(9, i - 1).Value
            End If
        Next i
        ' Only SaveAs and quitting are guarded. If saving throws, the message is shown and Excel
        ' stays open with the filled workbook.
        Try
            xlBook.SaveAs(FileName)
            xlApp.quit()
            xlApp = Nothing
        Catch Ex
            MessageBox.Show("Couldn't save the xlsx file! check that the xlsx file is not open or in use")
        End Try
    End Sub
    ''' <summary>
    ''' The eight scroll handlers follow one pattern, each copying its bar's integer value into its
    ''' label. The same bar and label pairs are handed to Irr_decode when a schedule is loaded.
    ''' </summary>
    Private Sub HSBtiming1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBtiming1.Scroll
        lbltiming1.Text = HSBtiming1.Value
    End Sub
    Private Sub HSBamount1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBamount1.Scroll
        lblamount1.Text = HSBamount1.Value
    End Sub
    Private Sub HSBtiming2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBtiming2.Scroll
        lbltiming2.Text = HSBtiming2.Value
    End Sub
    Private Sub HSBamount2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBamount2.Scroll
        lblamount2.Text = HSBamount2.Value
    End Sub
    Private Sub HSBtiming3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBtiming3.Scroll
        lbltiming3.Text = HSBtiming3.Value
    End Sub
    Private Sub HSBamount3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBamount3.Scroll
        lblamount3.Text = HSBamount3.Value
    End Sub
    Private Sub HSBtiming4_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBtiming4.Scroll
        lbltiming4.Text = HSBtiming4.Value
    End Sub
    Private Sub HSBamount4_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles HSBamount4.Scroll
        lblamount4.Text = HSBamount4.Value
    End Sub
    ''' <summary>
    ''' Each selection change reopens the database and reads the whole Irrigation table. The
    ''' connection is closed straight after Fill, so the search runs on the in-memory DataSet.
    ''' </summary>
    Private Sub CBirrigation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBirrigation.SelectedIndexChanged
        Dim Conn As New OleDbConnection
        Dim Da As OleDb.OleDbDataAdapter
        Dim Sql As String
        Dim Ds As New DataSet
        Dim Provider, Datasrc As String
        Dim selectedIndex As Integer
        Dim temp_string As String
        Provider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        ' The Jet 4.0 provider reads Wasim.mdb from the application's startup folder. The file
        ' must sit beside the executable.
        Datasrc = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
        Conn.ConnectionString = Provider & Datasrc
        Conn.Open() ' Open connection with the database.
        Sql = "select * FROM Irrigation"
        Da = New OleDbDataAdapter(Sql, Conn)
        Da.Fill(Ds, "Irrigation table")
        Conn.Close() ' Close the database connection. we already filled the dataset
        selectedIndex = -1

        For i = 0 To Ds.Tables("Irrigation table").Rows.Count - 1
            ' Column 1 holds the schedule name and is compared with the combo box text. Columns 2
            ' to 5 hold one encoded string each for irrigation events 1 to 4. Each is decoded into
            ' that event's scroll bars, check boxes and labels. When no row matches, the controls
            ' are left as they were. When several rows match, they are decoded one after another
            ' in table order.
            If Ds.Tables("Irrigation table").Rows(i).Item(1) = CBirrigation.Text Then
                temp_string = Ds.Tables("Irrigation table").Rows(i).Item(2)
                Irr_decode(temp_string, HSBtiming1, HSBamount1, CBtiming1, CBamount1, lbltiming1, lblamount1)
                temp_string = Ds.Tables("Irrigation table").Rows(i).Item(3)
                Irr_decode(temp_string, HSBtiming2, HSBamount2, CBtiming2, CBamount2, lbltiming2, lblamount2)
                temp_string = Ds.Tables("Irrigation table").Rows(i).Item(4)
                Irr_decode(temp_string, HSBtiming3, HSBamount3, CBtiming3, CBamount3, lbltiming3, lblamount3)
                temp_string = Ds.Tables("Irrigation table").Rows(i).Item(5)
                Irr_decode(temp_string, HSBtiming4, HSBamount4, CBtiming4, CBamount4, lbltiming4, lblamount4)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Grid column 4 holds ECw, the fourth exported column. It is hidden and shown together with
    ''' both salinity group boxes so the grid and the inputs stay consistent.
    ''' </summary>
    Private Sub Chk_salinity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_salinity.CheckedChanged
        If Chk_salinity.Checked = False Then
            GB_salinity.Visible = False
            GB_salinity_i.Visible = False
            DG_irr.Columns(4).Visible = False
        Else
            GB_salinity.Visible = True
            GB_salinity_i.Visible = True
            DG_irr.Columns(4).Visible = True
        End If
    End Sub
    ''' <summary>
    ''' Grid column 3 holds E. coli. It follows the checkbox along with both E. coli group boxes and
    ''' the chk_fresh option.
    ''' </summary>
    Private Sub Chk_Ecoli_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_Ecoli.CheckedChanged
        If Chk_Ecoli.Checked = False Then
            GB_Ecoli.Visible = False
            GB_ecoli_i.Visible = False
            chk_fresh.Visible = False
            DG_irr.Columns(3).Visible = False
        Else
            GB_Ecoli.Visible = True
            GB_ecoli_i.Visible = True
            chk_fresh.Visible = True
            DG_irr.Columns(3).Visible = True
        End If
    End Sub
    Private Sub zg1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles zg1.Load

    End Sub
    Private Sub DG_irr_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub
    ''' <summary>
    ''' Each key handler passes the box's current text and the key event to double_keypress or
    ''' integer_keypress. That shared routine decides from the existing text whether to accept the
    ''' typed character.
    ''' </summary>
    Private Sub txt_ECW_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        double_keypress(txt_ECW.Text, sender, e)
    End Sub
    Private Sub txt_ECsat_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        double_keypress(txt_ECsat.Text, sender, e)
    End Sub
    Private Sub txt_ECmin_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        double_keypress(txt_ECmin.Text, sender, e)
    End Sub
    Private Sub txt_b_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        integer_keypress(txt_Ecmax.Text, e)
    End Sub
    Private Sub txt_Ky_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        double_keypress(txt_ky.Text, sender, e)
    End Sub
    Private Sub Txt_C0_10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        integer_keypress(Txt_C0_10.Text, e)
    End Sub
    ''' <summary>
    ''' This handler and txt_C_KeyPress are attached through Handles clauses. Unlike the others,
    ''' they run whenever their box receives a keystroke.
    ''' </summary>
    Private Sub txt_C_10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_C_10.KeyPress
        integer_keypress(txt_C_10.Text, e)
    End Sub
    Private Sub Txt_C0_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        double_keypress(Txt_C0.Text, sender, e)
    End Sub
    Private Sub txt_C_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txt_C.KeyPress
        double_keypress(txt_C.Text, sender, e)
    End Sub
End Class
