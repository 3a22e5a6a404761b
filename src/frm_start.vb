''' <summary>
''' Opens frm_main from this form only while the terms checkbox is ticked; otherwise it shows a
''' reminder and stays put. The second button closes this form, and the other handlers do nothing.
''' </summary>
Public NotInheritable Class frm_start

    Private Sub frm_start_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
       
    End Sub

    Private Sub ApplicationTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If Chk_terms.Checked = True Then
            frm_main.Show()
            ' Hide, rather than Close, leaves this form undisposed while frm_main is shown.
            Me.Hide()
        Else
            MessageBox.Show("Please accept the terms and conditions")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Chk_terms_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chk_terms.CheckedChanged

    End Sub

    Private Sub MainLayoutPanel_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MainLayoutPanel.Paint

    End Sub
End Class
