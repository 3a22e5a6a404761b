''' <summary>
''' Adds a new named crop, soil or irrigation record to the Access database beside the executable,
''' and the caption of Label5 decides which of the three tables is used. Each branch loads the whole
''' table into a DataSet, rejects a name already present, and fills a new row from controls on
''' frm_main. It writes the row back through a command builder, then rebinds the matching frm_main
''' combo box and selects the new name. The form closes after a save, after an error, or when the
''' user cancels with Button2.
''' </summary>
Public Class FrmAddsoil

    ''' <summary>
    ''' A Label5 caption other than the three handled ones adds nothing, and only the Finally block
    ''' runs. All three branches share one adapter variable but fill separate DataSets, so each
    ''' Update touches only its own table.
    ''' </summary>
    Private Sub Addrecordbtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Addrecordbtn.Click

        ' Declared outside Try so that Finally can close it on every exit, including the
        ' duplicate-name Exit Sub paths and exceptions.
        Dim dbSoil As New OleDb.OleDbConnection
        Try
            Dim adpsoil As OleDb.OleDbDataAdapter

            Dim sql, provider As String


            Dim PhrCrop As OleDb.OleDbCommandBuilder
            Dim PhrSoil As OleDb.OleDbCommandBuilder
            Dim PhrSchedule As OleDb.OleDbCommandBuilder

            Dim DsCrop As DataSet = New DataSet
            Dim DsSoil As DataSet = New DataSet
            Dim DsSchedule As DataSet = New DataSet

            Dim rowCrop, rowSoil, rowSchedule As DataRow

            Dim currentRow As Integer
            Dim validate As Boolean
            Dim dbSource As String


            'Connect DB 
            provider = "PROVIDER=Microsoft.Jet.OLEDB.4.0;"
            dbSource = "Data Source=" & Application.StartupPath & "\Wasim.mdb"
            dbSoil.ConnectionString = provider & dbSource

            dbSoil.Open()
            'end connect DB

            If Label5.Text = "Crop type" Then
                sql = "select * FROM Crops"
                adpsoil = New OleDb.OleDbDataAdapter(sql, dbSoil)


                adpsoil.Fill(DsCrop, "crop table")
                ' Closing right after Fill is safe here, because the adapter reopens a closed
                ' connection for Update and closes it again.
                dbSoil.Close()

                'chk if crop type is already exist
                currentRow = DsCrop.Tables("crop table").Rows.Count()
                validate = False
                For l As Integer = 0 To (currentRow - 1)
                    ' Compares against the first column only. On a match the message shows and
                    ' Exit Sub leaves before any row is built, so the form stays open for another
                    ' name.
                    If txtsoilname.Text = DsCrop.Tables("crop table").Rows(l).Item(0) Then
                        validate = True
                        MessageBox.Show("Crop type already exist")
                        Exit Sub
                    End If
                Next l
                'end chk if crop type is already exist


                rowCrop = DsCrop.Tables("crop table").NewRow()
                ' Values go in by column position, so this order must match the column order of
                ' the Crops table.
                rowCrop.Item(0) = txtsoilname.Text

                rowCrop.Item(1) = frm_main.HSBplantdate.Value()


                ' Season length in days, counting both the planting and the harvest day. When
                ' planting comes after harvest it wraps the year: plant 300, harvest 60 gives
                ' 365 - 300 + 60 + 1 = 126. Otherwise plant 100, harvest 200 gives 101.
                If frm_main.HSBplantdate.Value > frm_main.HSBharvest.Value Then
                    rowCrop.Item(2) = 365 - frm_main.HSBplantdate.Value + frm_main.HSBharvest.Value + 1
                Else
                    rowCrop.Item(2) = frm_main.HSBharvest.Value - frm_main.HSBplantdate.Value + 1
                End If


                rowCrop.Item(3) = frm_main.lblemergencedate_DAP.Text

                rowCrop.Item(4) = frm_main.lbl20cover_DAP.Text


                rowCrop.Item(5) = frm_main.lblfullcover_DAP.Text

                rowCrop.Item(6) = frm_main.lblmaturity_DAP.Text

                rowCrop.Item(7) = frm_main.LBLrootdate_DAP.Text

                ' FormatNumber rounds to two decimals, so a label reading 0.346 is stored as 0.35.
                rowCrop.Item(8) = FormatNumber(frm_main.lblplantdepth.Text, 2)

                rowCrop.Item(9) = FormatNumber(frm_main.lblmaxroot.Text, 2)

                rowCrop.Item(10) = frm_main.lblmaxcover.Text

                rowCrop.Item(11) = frm_main.HSBKc.Value()

                rowCrop.Item(12) = frm_main.LblPFraction.Text

                DsCrop.Tables("crop table").Rows.Add(rowCrop)

                ' The builder derives the INSERT from the adapter's select statement. It must
                ' exist before Update, which then sends only the newly added row.
                PhrCrop = New OleDb.OleDbCommandBuilder(adpsoil)
                adpsoil.Update(DsCrop, "crop table")

                ' Rebinding to the table that was just updated puts the new name in the list, so
                ' setting Text afterwards can select it.
                frm_main.CBCrop.DataSource = DsCrop.Tables("crop table")


                frm_main.CBCrop.Text = txtsoilname.Text


                MsgBox("New Record added to the crop Database")

                Me.Close()

            ElseIf Label5.Text = "Soil type" Then

                sql = "select * FROM Soils"
                adpsoil = New OleDb.OleDbDataAdapter(sql, dbSoil)
                adpsoil.Fill(DsSoil, "soil table")
                dbSoil.Close()

                'chk if soil type is already exist
                currentRow = DsSoil.Tables("soil table").Rows.Count()
                validate = False
                For w As Integer = 0 To (currentRow - 1)
                    If txtsoilname.Text = DsSoil.Tables("soil table").Rows(w).Item(0) Then
                        validate = True
                        MessageBox.Show("Soil type already exist")
                        Exit Sub
                    End If
                Next w
                'end chk if soil type is already exist


                rowSoil = DsSoil.Tables("soil table").NewRow()
                rowSoil.Item(0) = txtsoilname.Text


                ' The three labels hold percentages and are converted to fractions by implicit
                ' string-to-number conversion, so 45 is stored as 0.45. Text that is not numeric
                ' throws and ends in the Catch block.
                rowSoil.Item(1) = frm_main.LblSaturation.Text / 100
                rowSoil.Item(2) = frm_main.lblFC.Text / 100
                rowSoil.Item(3) = frm_main.lblPWP.Text / 100
                ' Columns 4, 7 and 9 to 12 get fixed values instead of values read from the form.
                rowSoil.Item(4) = 0.5
                rowSoil.Item(5) = frm_main.lblDrainage.Text
                rowSoil.Item(6) = frm_main.LBLConductivity.Text
                rowSoil.Item(7) = 0
                rowSoil.Item(8) = frm_main.LBLCN.Text
                rowSoil.Item(9) = 0
                rowSoil.Item(10) = 0
                rowSoil.Item(11) = 0
                rowSoil.Item(12) = 0
                rowSoil.Item(13) = frm_main.lbldensity.Text

                DsSoil.Tables("soil table").Rows.Add(rowSoil)

                PhrSoil = New OleDb.OleDbCommandBuilder(adpsoil)
                adpsoil.Update(DsSoil, "soil table")

                frm_main.CBSoil.DataSource = DsSoil.Tables("soil table")

                frm_main.CBSoil.Text = txtsoilname.Text

                MsgBox("New Record added to the soil Database")

                Me.Close()
            ElseIf Label5.Text = "Irrigation regime" Then

                sql = "select * FROM Irrigation"
                adpsoil = New OleDb.OleDbDataAdapter(sql, dbSoil)
                adpsoil.Fill(DsSchedule, "scheduling table")
                dbSoil.Close()

                'chk if irrigation regime is already exist
                currentRow = DsSchedule.Tables("scheduling table").Rows.Count()
                validate = False
                For q As Integer = 0 To (currentRow - 1)
                    ' Irrigation names are in column 1, not column 0, and the new row below also
                    ' leaves column 0 unassigned.
                    If txtsoilname.Text = DsSchedule.Tables("scheduling table").Rows(q).Item(1) Then
                        validate = True
                        MessageBox.Show("Irrigation regime already exist")
                        Exit Sub
                    End If
                Next q
                'end chk if irrigation regime is already exist

                rowSchedule = DsSchedule.Tables("scheduling table").NewRow()
                rowSchedule.Item(1) = txtsoilname.Text

                ' Columns 2 to 5 each hold one irrigation slot. Each value comes from Irr_code
                ' applied to that slot's timing and amount scroll bars and combo boxes on
                ' frm_main.
                rowSchedule.Item(2) = Irr_code(frm_main.HSBtiming1, frm_main.HSBamount1, frm_main.CBtiming1, frm_main.CBamount1)
                rowSchedule.Item(3) = Irr_code(frm_main.HSBtiming2, frm_main.HSBamount2, frm_main.CBtiming2, frm_main.CBamount2)
                rowSchedule.Item(4) = Irr_code(frm_main.HSBtiming3, frm_main.HSBamount3, frm_main.CBtiming3, frm_main.CBamount3)
                rowSchedule.Item(5) = Irr_code(frm_main.HSBtiming4, frm_main.HSBamount4, frm_main.CBtiming4, frm_main.CBamount4)

                DsSchedule.Tables("scheduling table").Rows.Add(rowSchedule)

                PhrSchedule = New OleDb.OleDbCommandBuilder(adpsoil)
                adpsoil.Update(DsSchedule, "scheduling table")


                frm_main.CBirrigation.DataSource = DsSchedule.Tables("scheduling table")


                frm_main.CBirrigation.Text = txtsoilname.Text

                MsgBox("New Record added to the irrigation Database")

                Me.Close()
            End If
        Catch ex As Exception
            ' Any failure in opening, filling, converting label text, updating or rebinding lands
            ' here with one generic message. A row is kept in the database only if Update had
            ' already finished.
            MessageBox.Show("Unexpected error has occured", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Close()
        Finally
            dbSoil.Close()
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Closes without writing anything to the database.
        Me.Close()
    End Sub
End Class
