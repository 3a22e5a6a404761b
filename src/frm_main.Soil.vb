' Loads soil parameters from the Soils table of the Access file beside the executable into scroll
' bars and labels, and writes the labels back to the matching row. Choosing a soil in CBSoil fills
' the scroll bars from the row whose first column equals the combo text, then sets each label from
' its scroll bar. The edit button does the reverse, turning label percentages into fractions and
' saving through a command builder. Both handlers reload the whole table on each call.
Imports System.Data.OleDb
Imports System.Data
Imports System.Data.Odbc
Imports ZedGraph
Partial Public Class frm_main
    Inherits System.Windows.Forms.Form

    Private Sub Btnedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btnedit.Click
        Try
            Dim answer As Integer
            answer = MessageBox.Show("Are you sure you want to change " & CBSoil.Text & " ?", "caption", MessageBoxButtons.YesNo)
            If answer = DialogResult.No Then
                Return
            End If
            If answer = DialogResult.Yes Then
                Dim cn As New System.Data.OleDb.OleDbConnection
                Dim oBuilder As OleDbCommandBuilder
                Dim ds As New DataSet()
                Dim da As OleDbDataAdapter
                Dim sConnection As String
                Dim sProvider As String
                Dim Sql As String
                sProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
                sConnection = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
                cn.ConnectionString = sProvider & sConnection
                cn.Open()
                Sql = "select * FROM Soils"
                da = New OleDbDataAdapter(Sql, cn)
                ' Finally closes the connection even if Fill throws; Update later opens and closes
                ' the closed connection by itself.
                Try
                    da.Fill(ds, "Soil table")
                Finally
                    cn.Close()
                End Try
                Dim Numberofrecords As Integer
                Numberofrecords = ds.Tables("Soil table").Rows.Count
                For i As Integer = 0 To ds.Tables("Soil table").Rows.Count - 1

                    ' Column 0 is matched against the combo text; Exit For means only the first
                    ' matching row changes, and with no match Update saves nothing yet the success
                    ' message still shows.
                    If ds.Tables("Soil table").Rows(i).Item(0) = CBSoil.Text Then
                        ' Labels hold percentages, so a label of 45.2 is stored as 0.452; columns
                        ' 4, 7 and 9 to 12 are overwritten with fixed values, not read from the
                        ' form.
                        ds.Tables("Soil table").Rows(i).Item(1) = LblSaturation.Text / 100
                        ds.Tables("Soil table").Rows(i).Item(2) = lblFC.Text / 100
                        ds.Tables("Soil table").Rows(i).Item(3) = lblPWP.Text / 100
                        ds.Tables("Soil table").Rows(i).Item(4) = 0.5
                        ds.Tables("Soil table").Rows(i).Item(5) = lblDrainage.Text
                        ds.Tables("Soil table").Rows(i).Item(6) = LBLConductivity.Text
                        ds.Tables("Soil table").Rows(i).Item(7) = 0
                        ds.Tables("Soil table").Rows(i).Item(8) = LBLCN.Text
                        ds.Tables("Soil table").Rows(i).Item(9) = 0
                        ds.Tables("Soil table").Rows(i).Item(10) = 0
                        ds.Tables("Soil table").Rows(i).Item(11) = 0
                        ds.Tables("Soil table").Rows(i).Item(12) = 0
                        ds.Tables("Soil table").Rows(i).Item(13) = lbldensity.Text
                        Exit For


                    End If
                Next i
                ' The builder derives the update command from the select query, which needs the
                ' Soils table to have a primary key.
                oBuilder = New OleDbCommandBuilder(da)
                da.Update(ds, "Soil table")
                MessageBox.Show("Record has been edited", "", MessageBoxButtons.OK, MessageBoxIcon.None)
            End If
        Catch ex As Exception
            ' Any failure, including label text that is not a number, ends here; if it happens
            ' before Update, nothing is written.
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub CBSoil_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBSoil.SelectedIndexChanged
        Dim cn As New System.Data.OleDb.OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet()
        Dim sConnection As String
        Dim sProvider As String

        sProvider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
        sConnection = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
        cn.ConnectionString = sProvider & sConnection
        cn.Open()
        Dim Sql As String
        Sql = "select * FROM Soils"
        da = New OleDbDataAdapter(Sql, cn)
        da.Fill(ds, "Soil table")
        cn.Close()
        Dim index As Integer = -1
        For i As Integer = 0 To ds.Tables("soil table").Rows.Count - 1

            ' With no Exit For, the last matching row wins; with no match the scroll bars keep
            ' their earlier values and the labels are recomputed from them.
            If ds.Tables("soil table").Rows(i).Item(0) = CBSoil.Text Then
                ' Fractions are scaled by 1000 so the scroll bar counts tenths of a percent: 0.452
                ' becomes 452, and the label shows 45.2. A value outside the scroll bar's range
                ' throws.
                HsbSaturation.Value = CInt(ds.Tables("soil table").Rows(i).Item(1) * 1000)
                HsbFC.Value = CInt(ds.Tables("soil table").Rows(i).Item(2) * 1000)
                HSBPWP.Value = CInt(ds.Tables("soil table").Rows(i).Item(3) * 1000)
                HSBDrainage.Value = CInt(ds.Tables("soil table").Rows(i).Item(5) * 100)
                HSBConductivity.Value = CInt(ds.Tables("soil table").Rows(i).Item(6) * 10)
                HSBCN.Value = ds.Tables("soil table").Rows(i).Item(8)
                HSBdensity.Value = CInt(ds.Tables("soil table").Rows(i).Item(13) * 100)
            End If
        Next i
        ' Drainage, conductivity and density are scaled up and then back down, so their labels
        ' show the stored value rounded to two, one and two decimals.
        LblSaturation.Text = HsbSaturation.Value / 10
        lblFC.Text = HsbFC.Value / 10
        lblPWP.Text = HSBPWP.Value / 10
        lblDrainage.Text = HSBDrainage.Value / 100
        LBLConductivity.Text = HSBConductivity.Value / 10
        LBLCN.Text = HSBCN.Value
        lbldensity.Text = HSBdensity.Value / 100

    End Sub
End Class
