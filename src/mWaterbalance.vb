Module mWaterbalance

    ''' <summary>
    ''' Straight line through (xa, ya) and (xb, yb), evaluated at x. xa must differ from xb. For
    ''' example, (0,0) and (10,5) at x=4 give 2.
    ''' </summary>
    Public Function linear_equation(ByVal xa As Single, ByVal xb As Single, ByVal ya As Single, ByVal yb As Single, ByVal x As Single) As Single
        Dim a As Single
        Dim b As Single
        Dim y As Single
        a = (ya - yb) / (xa - xb)
        b = ya - a * xa
        y = a * x + b

        linear_equation = y
    End Function

    ''' <summary>
    ''' Soil evaporation for day t alone, as the rise of alpha*sqrt(t) from day t-1. t must be at
    ''' least 1. For example, alpha=3 and t=4 give 6-5.20, about 0.80.
    ''' </summary>
    Public Function esoil(ByVal t As Single, ByVal alpha As Single) As Single
        esoil = alpha * t ^ (1 / 2) - alpha * (t - 1) ^ (1 / 2)
    End Function

    Public Function find_rdepth(ByVal dap As Integer, ByVal plantd As Single, ByVal maxrootdn As Integer, ByVal maxrootd As Single) As Single
        Dim fac1 As Single
        Dim dapfrac As Single

        Select Case dap
            Case Is < 0
                find_rdepth = 0#
                Exit Function
            Case 0
                find_rdepth = plantd
                Exit Function
        End Select

        ' Past maxrootdn, or when maxrootdn is zero or less, depth stays at maxrootd and nothing
        ' is divided by zero.
        If dap >= 1 And dap <= maxrootdn Then
            dapfrac = dap / maxrootdn
            ' fac1 runs from about 0.0025 at dapfrac=0 to about 1 at dapfrac=1, so depth grows in
            ' an S shape from plantd to maxrootd.
            fac1 = 0.5 + 0.5 * Math.Sin(3.03 * dapfrac - 1.47)
            find_rdepth = plantd + (maxrootd - plantd) * fac1
        Else
            find_rdepth = maxrootd
        End If

    End Function

    Public Function ccover(ByVal dap As Integer, ByVal emergedn As Long, ByVal cov20dn As Long, ByVal fullcovdn As Long, ByVal maturedn As Long, ByVal harvestdn As Long, ByVal maxcov As Integer) As Single
        Dim maxc As Single
        maxc = maxcov / 100.0!

        ' The first matching Case wins, so fullcovdn and maturedn themselves get full cover. Stage
        ' days are expected in ascending order. maxcov 80 gives maxc 0.8.
        Select Case dap
            Case Is > harvestdn
                ccover = 0.0
            Case fullcovdn To maturedn
                ccover = maxc
            Case maturedn To harvestdn
                ccover = maxc - (maxc * (dap - maturedn) / (harvestdn - maturedn))       'linear decrease from full cover to 0 at harvest
            Case cov20dn To fullcovdn
                If maxcov > 20 Then
                    ccover = 0.2 + (dap - cov20dn) * (maxc - 0.2) / (fullcovdn - cov20dn)       'linear increase from 20% to full cover at full cover stage
                Else
                    ccover = maxc
                End If
            Case emergedn To cov20dn
                ccover = (dap - emergedn) * 0.2 / (cov20dn - emergedn)      'linear increase from 0 at emergence to 20% at cov20 day
            Case Is <= emergedn
                ccover = 0.0
        End Select
    End Function

    ''' <summary>
    ''' theta needs indices 0 to 4. Index 0 is water above field capacity in the top 0.1 m, and 4 is
    ''' the (1-P_factor) share of available water over rootd.
    ''' </summary>
    Public Sub assign_thetas(ByRef theta() As Single, ByVal theta_fc As Single, ByVal theta_PWP As Single, ByVal theta_sat As Single, ByVal rootd As Single, ByVal rootmaxd As Single, ByVal P_factor As Single)
        Dim alpha As Single
        ' With fc 0.30 and PWP 0.15, alpha is 150 mm/m. Layer 1 holds 15 mm, rootd 0.5 gives 60
        ' mm, and rootmaxd 1.0 leaves 75 mm for layer 3.
        alpha = (theta_fc - theta_PWP) * 1000 'mm / m
        theta(1) = 0.1 * alpha
        If rootd > 0.1 Then
            theta(2) = (rootd - 0.1) * alpha
            theta(3) = (rootmaxd * alpha) - (theta(2) + theta(1))
        Else
            theta(2) = 0#
            theta(3) = 0#
        End If
        theta(0) = (theta_sat - theta_fc) * 1000 * 0.1
        theta(4) = (1 - P_factor) * rootd * alpha
    End Sub


    'calculate curve number parameters for given CN number
    Public Sub runoff_factors(ByVal CN As Integer, ByVal W As Single(), ByRef s1 As Single)
        Dim CN3(0 To 3) As Single
        Dim i1 As Integer
        Dim S(0 To 3) As Single

        ' Dry and wet curve numbers are derived from the given CN. CN must stay below 100 so S(1)
        ' is not zero.
        CN3(2) = CN
        CN3(1) = CN3(2) / (2.281 - 0.01281 * CN3(2))
        CN3(3) = CN3(2) / (0.427 + 0.00573 * CN3(2))

        For i1 = 1 To 3
            S(i1) = 250 * ((100 / CN3(i1)) - 1)
        Next i1

        W(2) = 2 * (Math.Log(0.5 / (1 - (S(2) / S(1))) - 0.5) - _
        Math.Log((1 / (1 - (S(3) / S(1))) - 1)))
        W(1) = Math.Log((1 / (1 - (S(3) / S(1))) - 1)) + W(2)
        ' Fitted shape factors below zero are clamped to zero.
        If W(1) < 0 Then W(1) = 0#
        If W(2) < 0 Then W(2) = 0#

        s1 = S(1)
    End Sub

    'calculate the runoff losses from the rain
    Public Function runoff(ByVal rain As Single, ByVal theta As Single, ByVal theta_sat As Single, ByVal W() As Single, ByVal s1 As Single) As Single
        Dim s As Single

        If rain = 0 Then
            runoff = 0
        Else
            ' runoff first holds the retention at relative saturation s, and 0.2 of it is the
            ' initial abstraction. Retention 50 with rain 30 gives 400/70, about 5.7 mm.
            s = theta / theta_sat
            runoff = s1 * (1 - s / (s + Math.Exp(W(1) - (W(2) * s))))

            If rain > 0.2 * runoff Then
                runoff = ((rain - 0.2 * runoff) ^ 2) / (rain + 0.8 * runoff)
            Else
                runoff = 0
            End If
        End If

    End Function

    Public Sub Water_balance(ByRef WC() As Single, _
                             ByVal potwc() As Single, _
                             ByVal Peff As Single, _
                             ByVal ETm As Single, _
                             ByVal cc As Single, _
                             ByRef trtot As Single, _
                             ByRef estot As Single, _
                             ByRef drainage As Single, _
                             ByVal delta As Single)

        'Water balance

        'rain and infiltration..
        'At this point rain (mm water to the first layer) and previous
        'days ET (mm per profile) is inputed...

        Dim esred As Single
        Dim Etsminleft As Single
        Dim rambt As Single
        Dim esmin As Single
        Dim extra As Single
        Dim cropextr As Single
        Dim wcx As Single     'for debugging
        Dim oldwc1 As Single 'for debugging

        oldwc1 = WC(1)
        extra = 0
        ' Soil evaporation comes from the uncovered fraction only, so cc=0.3 leaves 70% of ETm.
        esmin = ETm * (1 - cc)
        trtot = 0
        estot = 0

        ' The full ETm is taken from layer 1 first, and the sign of the result decides between
        ' overflow to layer 2 and a deficit.
        WC(1) = WC(1) + Peff - ETm

        Select Case WC(1)
            Case Is > potwc(1)
                rambt = WC(1) - potwc(1)
                esred = esmin
                Etsminleft = ETm - esred
                WC(1) = potwc(1)
            Case Is < 0
                extra = oldwc1
                If oldwc1 > esmin Then
                    esred = esmin
                Else
                    esred = oldwc1
                End If
                Etsminleft = oldwc1 - esred
                ' extra is the ET demand layer 1 could not supply, passed to layer 2 as crop
                ' extraction.
                extra = ETm - (Etsminleft + esred)
                rambt = WC(1)
                WC(1) = 0
                'added to change from if statement in page 27
            Case Else
                esred = esmin
                Etsminleft = ETm - esred
                WC(1) = WC(1)
                rambt = 0
        End Select

        estot = esred
        wcx = WC(2)                                 'testing
        WC(2) = WC(2) + rambt

        Select Case WC(2)
            Case Is > potwc(2)                    'wc 2 cant be greater than pot wc 2
                rambt = WC(2) - potwc(2)
                WC(2) = potwc(2) + delta                'this is water from layer 1 to make layer 2 equal to potwc2
                If extra > 0 Then cropextr = extra
            Case Is > potwc(4)
                cropextr = extra
                WC(2) = WC(2) + delta          'this is six mm from layer 1 to layer 2 and is moved down through down ward flow to layer 3 at the end of the day
                'the calculations in between are made with the assumption that this water is not avialble in the initial calcualtion*************************
                rambt = 0
            Case Else
                ' Below potwc(4), extraction scales with WC(2)/potwc(4). WC(2)=30, potwc(4)=60 and
                ' extra=4 give 2 mm.
                cropextr = (WC(2) / potwc(4)) * extra
                If cropextr < 0 Then
                    rambt = cropextr
                    cropextr = 0
                Else
                    rambt = 0
                End If
                WC(2) = WC(2) + delta + (extra - cropextr)        'six mm from layer1 to layer 2 and the difference between extra and cropextra
        End Select

        trtot = Etsminleft + cropextr

        wcx = WC(3)               'testing
        ' rambt is layer 2 overflow, or a negative shortfall from the Else branch.
        WC(3) = WC(3) + rambt - delta

        ' Only water above the summed capacity of layers 1-3 drains, taken from layer 3. Otherwise
        ' drainage keeps the value passed in.
        If WC(1) + WC(2) + WC(3) > potwc(1) + potwc(2) + potwc(3) Then
            drainage = WC(1) + WC(2) + WC(3) - (potwc(1) + potwc(2) + potwc(3))
            WC(3) = WC(3) - drainage
        End If
        'to take care of any negatives: a layer cannot hold less than no water.........
        'removed on page 27
        WC(1) = Math.Max(WC(1), 0)
        WC(2) = Math.Max(WC(2), 0)
        WC(3) = Math.Max(WC(3), 0)
        Exit Sub
    End Sub

    Public Function water_rootchange(ByVal rooti As Single, _
                                ByVal rootii As Single, _
                                ByVal thetaFC As Single, _
                                ByVal thetapWP As Single) As Single

        ' Available water gained as roots deepen from rootii to rooti, in mm. 0.1 m deeper with
        ' fc-PWP 0.15 gives 15 mm. It is negative if roots shrink.
        water_rootchange = (rooti - rootii) * (thetaFC - thetapWP) * 1000

    End Function

End Module
