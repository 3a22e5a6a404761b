''' <summary>
''' Builds, parses and applies an eight-character irrigation code and a shorter multi-cut code for a
''' form's combo boxes, scroll bars and labels. Irr_code packs the timing and amount methods into
''' one digit each, followed by two zero-padded three-digit values. Irr_decode writes such a code
''' back onto the controls, and auto_irr_volume reads it to turn SMD and AWCt into an irrigation
''' depth. timing_interface and amount_interface reset the value controls to 0 and set their ranges
''' when a method is chosen. Multicrop_code and multicrop_decode do the same round trip for the
''' multi-cut settings.
''' </summary>
Module mInterface
    Public Sub timing_interface(ByRef HSbtiming As HScrollBar, ByRef lbltiming As Label, ByRef cbtiming As ComboBox, ByRef hsbamount As HScrollBar, lblamount As Label, cbamount As ComboBox)
        ' Everything is first re-enabled with a 0–500 range, so an earlier "No irrigation" choice
        ' does not leave the amount controls disabled.
        HSbtiming.Maximum = 500
        HSbtiming.Enabled = True
        lbltiming.Visible = True
        HSbtiming.Value = 0
        lbltiming.Text = 0
        hsbamount.Enabled = True
        lblamount.Visible = True
        cbamount.Enabled = True
        Select Case cbtiming.Text
            Case "Fixed depletion (% AWC)"
                HSbtiming.Enabled = True
                HSbtiming.Maximum = 100

            ' No irrigation uses neither value, so both scroll bars, the amount box and the value
            ' labels are switched off.
            Case "No irrigation"
                HSbtiming.Enabled = False
                lbltiming.Visible = False
                hsbamount.Enabled = False
                lblamount.Visible = False
                cbamount.Enabled = False
        End Select
    End Sub
    Public Sub amount_interface(ByRef HSbamount As HScrollBar, ByRef lblamount As Label, ByRef cbamount As ComboBox)
        ' Zeroing the value first keeps it within the new maximum of 100.
        HSbamount.Value = 0
        lblamount.Text = 0
        Select Case cbamount.Text
            Case "Return to fixed depletion (%)"
                HSbamount.Maximum = 100
            Case Else
                HSbamount.Maximum = 500
        End Select
    End Sub

    Public Function Irr_code(ByRef hsbtiming As HScrollBar, ByRef HSbamount As HScrollBar,
                          ByRef cbtiming As ComboBox, ByRef cbamount As ComboBox) As String

        ' Index 0 is unused; indexes 1 to 4 hold the timing digit, amount digit, timing value and
        ' amount value, joined in that order. No irrigation returns 40000000 straight away.
        Dim paras(4) As String
        Select Case cbtiming.Text
            Case "Fixed interval"
                paras(1) = 1
            Case "Fixed deficit (mm)"
                paras(1) = 2
            Case "Fixed depletion (% AWC)"
                paras(1) = 3
            Case "No irrigation"
                paras(1) = 4
                paras(2) = 0
                paras(3) = "000"
                paras(4) = "000"
                Irr_code = paras(1) & paras(2) & paras(3) & paras(4)
                Exit Function
        End Select

        Select Case cbamount.Text
            Case "Fixed amount (mm)"
                paras(2) = 1
            Case "Return to fixed deficit (mm)"
                paras(2) = 2
            Case "Return to fixed depletion (%)"
                paras(2) = 3
        End Select
        ' Padding to three characters gives each field a fixed position for Mid: Fixed interval,
        ' Fixed amount (mm), timing 7 and amount 25 give 11007025. The 500 maximum fits in three
        ' digits.
        If hsbtiming.Value < 10 Then
            paras(3) = "00" & hsbtiming.Value
        Else
            If hsbtiming.Value < 100 Then
                paras(3) = "0" & hsbtiming.Value
            Else
                paras(3) = hsbtiming.Value
            End If
        End If
        If HSbamount.Value < 10 Then
            paras(4) = "00" & HSbamount.Value
        Else
            If HSbamount.Value < 100 Then
                paras(4) = "0" & HSbamount.Value
            Else
                paras(4) = HSbamount.Value
            End If
        End If

        Irr_code = paras(1) & paras(2) & paras(3) & paras(4)

    End Function

    Public Sub Irr_decode(ByVal code As String, ByRef hsbtiming As HScrollBar, ByRef HSbamount As HScrollBar,
                          ByRef cbtiming As ComboBox, ByRef cbamount As ComboBox, ByRef lbltiming As Label, ByRef lblamount As Label)
        Dim paras(4) As String
        ' Character 0 is the timing method and character 1 the amount method. Mid counts from 1,
        ' so characters 3–5 and 6–8 are the values, and 11007025 decodes to 7 and 25.
        paras(1) = code(0)
        paras(2) = code(1)
        paras(3) = Mid(code, 3, 3)
        paras(4) = Mid(code, 6, 3)

        ' Amount controls are re-enabled first and disabled again only for amount digit 0, as in
        ' the No irrigation code.
        cbamount.Enabled = True
        lblamount.Visible = True

        Select Case paras(1)
            Case 1
                cbtiming.Text = "Fixed interval"
            Case 2
                cbtiming.Text = "Fixed deficit (mm)"
            Case 3
                cbtiming.Text = "Fixed depletion (% AWC)"
            Case 4
                cbtiming.Text = "No irrigation"
        End Select

        Select Case paras(2)
            Case 1
                cbamount.Text = "Fixed amount (mm)"
            Case 2
                cbamount.Text = "Return to fixed deficit (mm)"
            Case 3
                cbamount.Text = "Return to fixed depletion (%)"
            Case 0
                cbamount.Enabled = False
                lblamount.Visible = False
        End Select

        ' CInt drops the padding, turning "007" into 7; a scroll bar rejects a value above its
        ' current Maximum.
        hsbtiming.Value = CInt(paras(3))
        lbltiming.Text = CInt(paras(3))
        HSbamount.Value = CInt(paras(4))
        lblamount.Text = CInt(paras(4))
    End Sub

    Public Sub multicrop_decode(ByVal code As String, ByRef chbmulticut As CheckBox, ByRef cbmulticrop As ComboBox, ByRef hsbmulticrop As HScrollBar, ByRef lblmulticrop As Label, ByRef lblmulticrop1 As Label)
        ' The first character is the mode (0 off, 1 fixed days, 2 growing degree days) and up to
        ' four following characters are the value.
        Dim paras(2) As String
        paras(1) = code(0)
        paras(2) = Mid(code, 2, 4)
        Select Case paras(1)
            Case 0
                chbmulticut.Checked = False
            Case 1
                chbmulticut.Checked = True
                cbmulticrop.Text = "Fixed nymber of days"
                hsbmulticrop.Maximum = 365
                hsbmulticrop.Value = CInt(paras(2))
                lblmulticrop.Text = CInt(paras(2))
            Case 2
                chbmulticut.Checked = True
                cbmulticrop.Text = "Growing Degree Days (oC)"
                hsbmulticrop.Maximum = 365
                hsbmulticrop.Value = CInt(paras(2))
                lblmulticrop.Text = CInt(paras(2))
        End Select
    End Sub

    Public Function Multicrop_code(ByRef chbmulticut As CheckBox, ByRef cbmulticrop As ComboBox,
                          ByRef hsbmulticrop As HScrollBar) As String

        Dim paras(2) As String
        ' An unchecked box yields "0"; otherwise the mode digit is followed by the unpadded value,
        ' so 30 fixed days gives "130", which multicrop_decode reads back as 30.
        If Not chbmulticut.Checked Then
            Multicrop_code = "0"
            Exit Function
        Else
            ' Any other text, including an empty one, is stored as mode 2.
            If cbmulticrop.Text = "Fixed nymber of days" Then
                paras(1) = "1"
                paras(2) = hsbmulticrop.Value
            Else
                paras(1) = "2"
                paras(2) = hsbmulticrop.Value
            End If
            Multicrop_code = paras(1) & paras(2)
            Exit Function
        End If
    End Function

    ''' <summary>
    ''' Timing digit 1 triggers when last_irr reaches the timing value, 2 when SMD exceeds it, and 3
    ''' when SMD exceeds that percentage of AWCt. Amount digit 1 gives a fixed depth, 2 gives SMD
    ''' minus the value, and 3 gives SMD minus that percentage of AWCt.
    ''' </summary>
    Public Function auto_irr_volume(ByVal code As String, ByVal SMD As Single, ByVal last_irr As Integer, ByVal AWCt As Single) As Single
        Dim paras(4) As String, amount As String

        ' A "0" code is compared as a number and gives 0 at once.
        If code = 0 Then
            amount = 0
            auto_irr_volume = amount
            Exit Function
        End If

        paras(1) = code(0)
        paras(2) = code(1)
        paras(3) = Mid(code, 3, 3)
        paras(4) = Mid(code, 6, 3)

        Select Case paras(1)
            Case 1
                If last_irr >= CInt(paras(3)) Then
                    Select Case paras(2)
                        Case 1
                            amount = CInt(paras(4))
                        Case 2
                            amount = SMD - CInt(paras(4))
                        Case 3
                            amount = SMD - AWCt * CInt(paras(4)) / 100
                        Case 0
                            amount = 0
                    End Select
                    ' A target above SMD would give a negative depth, so it is clipped to 0.
                    If amount < 0 Then
                        amount = 0
                    End If

                End If
            Case 2
                If SMD > CInt(paras(3)) Then
                    Select Case paras(2)
                        Case 1
                            amount = CInt(paras(4))
                        Case 2
                            amount = SMD - CInt(paras(4))
                        Case 3
                            amount = SMD - AWCt * CInt(paras(4)) / 100
                        Case 0
                            amount = 0
                    End Select
                    If amount < 0 Then
                        amount = 0
                    End If
                End If
            Case 3
                ' With code 33050040, AWCt 100 and SMD 60, the trigger is 60 > 50 and the depth is
                ' 60 − 40 = 20.
                If SMD > AWCt * CInt(paras(3)) / 100 Then
                    Select Case paras(2)
                        Case 1
                            amount = CInt(paras(4))
                        Case 2
                            amount = SMD - CInt(paras(4))
                        Case 3
                            amount = SMD - AWCt * CInt(paras(4)) / 100
                        Case 0
                            amount = 0
                    End Select
                    If amount < 0 Then
                        amount = 0
                    End If
                End If
            Case 4
                amount = 0
                auto_irr_volume = amount
                Exit Function
        End Select
        auto_irr_volume = amount
        Exit Function
    End Function

End Module
