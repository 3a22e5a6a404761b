''' <summary>
''' Shared program state and key-press filters for text boxes. The fields hold CN, the climate
''' history arrays, the P_risk table and nutrient values named like the arguments of mNutrient's
''' routines. The three handlers accept or reject each typed character through e.Handled, where True
''' discards it.
''' </summary>
Module mPublics
#Region "Variables for calculating"
    Public CN As Integer

#Region "climate data history"
    Public dateHC() As Date
    Public TminHC(), TmaxHC(), ETHC(), rainHC() As Object
#End Region

    Public P_risk(,) As Single
#End Region

#Region "Functions for easy coding"
    Public Sub TextBox_KeyPress(sender As Object, _
                                       e As KeyPressEventArgs)
        ' A '-' passes only in an empty box; a leading or second '.' is rejected, as is anything
        ' else that is not a digit or a control key such as backspace.
        If ((CType(sender, TextBox).Text = String.Empty) And _
                          e.KeyChar = "."c) Then
            e.Handled = True
        ElseIf ((CType(sender, TextBox).Text = String.Empty) And _
                          e.KeyChar = "-") Then
            e.Handled = False
        ElseIf ((CType(sender, TextBox).Text.Contains(".") And _
                          (e.KeyChar = "."c))) Then
            e.Handled = True
        ElseIf (Not (Char.IsDigit(e.KeyChar) Or _
                   Char.IsControl(e.KeyChar) Or _
                   e.KeyChar = "."c)) Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The dot test reads str, not the sender's text, so the caller must pass the box's current
    ''' text. Digits and backspace pass, while a second '.' and any other key are rejected.
    ''' </summary>
    Public Sub double_keypress(ByVal str As String, sender As Object, ByVal e As KeyPressEventArgs)
        Dim position As Integer = str.IndexOf(".")
        If Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar = ChrW(CInt(Keys.Back)) Then
                e.Handled = False
            Else
                If e.KeyChar = "." Then
                    If Not position = -1 Then
                        e.Handled = True
                    Else
                        e.Handled = False
                    End If
                Else
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    Public Sub integer_keypress(sender As Object, ByVal e As KeyPressEventArgs)
        ' Only characters Char.IsNumber accepts and backspace get through.
        If Not Char.IsNumber(e.KeyChar) Then
            If e.KeyChar = ChrW(CInt(Keys.Back)) Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub
#End Region

#Region "Nutrient parameters"
    Public OM, RSD, OrgN, OrgN_active, OrgN_stable, OrgN_fresh, NO3, NH4, N_nitrification, N_denitrification, _
      N_volatilization, NO3_leached, Psolution, mineralP_active, mineralP_stable, Phumic, Pfresh, orgP_fresh, _
      orgP_active, OrgP_stable, Ntot_uptake, Ptot_uptake As Single
#End Region

End Module
