''' <summary>
''' Daily soil temperature and nitrogen and phosphorus pool updates for one soil layer; every pool
''' comes in and goes out through ByRef arguments, so the caller keeps all state between days. The
''' initialisation routines set starting pools, with humic P derived from an OrgN such as
''' N_initialisation returns. N_balance and P_balance move amounts between humic, fresh residue and
''' mineral pools using the same temperature factor f1 and water factor f2. P_balance splits humic P
''' by the active and stable organic N pools and uses NO3 and fresh organic N in its residue decay.
''' </summary>
Public Class mNutrient

    ''' <summary>
    ''' Moves Tsoil toward Tair by the fraction 0.61 × 86400 / (a × (2Z)²) without changing Tsoil
    ''' itself. With dW 0 and Z 1, a is 1,300,000 and the fraction is about 0.0101, so Tsoil 10 and
    ''' Tair 20 give about 10.10.
    ''' </summary>
    Public Function soil_temp(ByVal Z As Single, ByVal Tair As Single, ByRef Tsoil As Single, ByVal dW As Single, ByVal density As Single) As Single
        Dim a As Single
        Dim c As Integer
        Dim T_bare_diff As Single, Q_water As Integer
        T_bare_diff = 0.61
        Q_water = 1300000 '[J.m3.C-1]
        c = 334000
        density = density * 1000
        a = Q_water + density * c * dW
        soil_temp = Tsoil + T_bare_diff * 24 * 60 * 60 / (a * (2 * Z) ^ 2) * (Tair - Tsoil)
    End Function

    Public Sub N_initialisation(ByVal depth As Single, ByVal bd As Single, ByVal OM As Single, ByVal RSD As Single, ByRef OrgN As Single, ByRef NO3 As Single, _
          ByRef OrgN_active As Single, ByRef OrgN_stable As Single, ByRef OrgN_fresh As Single, ByVal CN_humic As Single, ByVal f As Single)
        '*****************calculate initial OrgN based on OM************************'
        If NO3 = -99 Then
            ' -99 marks an unset NO3, which becomes 7·e^(−depth).
            NO3 = 7 * Math.Exp(-depth)
        End If

        ' OM 2, CN_humic 10, bd 1.3 and depth 0.3 give 2000 × 1.3 × 0.3 × 10 = 7800, which f 0.02
        ' splits into 156 active and 7644 stable.
        OrgN = OM / CN_humic * 10000.0
        OrgN = OrgN * bd * depth * 10
        OrgN_active = OrgN * f
        OrgN_stable = OrgN * (1 - f)
        OrgN_fresh = 0.00015 * RSD * (100 - 3 / depth)
    End Sub
    Public Sub N_balance(ByVal OM As Single, ByVal Tsoil As Single, ByVal FC As Single, ByVal PWP As Single, ByVal depth As Single, ByVal WC As Single, ByRef OrgN_active As Single, _
              ByRef OrgN_stable As Single, ByRef NO3 As Single, ByRef OrgN_fresh As Single, ByVal rsd As Single, ByVal orgP_fresh As Single, ByVal P_solution As Single, _
              ByRef NH4 As Single, ByRef N_nitrification As Single, ByRef N_denitrification As Single, ByRef N_volatilization As Single, _
              ByVal f As Single, ByVal beta_transfer As Single, ByVal beta_min As Single, ByVal nu_CEC As Single, ByVal Ywater_th As Single, _
              ByVal Beta_denitrification As Single, ByVal beta_residue As Single)
        Dim CNDC, f1, f2, f3, f4, Ntransfer As Single
        Dim L, Nres, alpha_res, f_fresh, f_active_tot, FMD As Single
        Dim alpha_T, alpha_theta, depth_mid, beta_depth, nit, vol_NH4, NH4_diff As Single

        '*****************calculate transfer from OrgN_active to Orgn_stable if in excess or vice versa************************'
        If Tsoil > 0 Then
            ' f1 is about 0.40 at 20 °C and approaches 1 when warmer. At or below 0 °C, f1 and f2
            ' keep their default 0, which stops mineralization and residue decay for that call.
            f1 = 0.9 * (Tsoil / (Tsoil + Math.Exp(9.93 - 0.312 * Tsoil))) + 0.1
            If f1 < 0.1 Then
                f1 = 0.1
            End If
            f2 = WC / FC
            If f2 < 0.05 Then
                f2 = 0.05
            End If
        End If
        ' The stable target is active*(1/f - 1), which is 49 times active for an f of 0.02, and
        ' beta_transfer of the gap to it moves each day. A positive result moves N from active to
        ' stable and a negative one moves it back; both are capped so neither pool goes below zero.
        Ntransfer = beta_transfer * (OrgN_active * (1 / f - 1) - OrgN_stable)
        If Ntransfer > 0 Then
            If Ntransfer > OrgN_active Then
                Ntransfer = OrgN_active
                OrgN_active = 0
            Else
                OrgN_active = OrgN_active - Ntransfer
            End If
            OrgN_stable = OrgN_stable + Ntransfer
        Else
            If Math.Abs(Ntransfer) > OrgN_stable Then
                Ntransfer = -OrgN_stable
                OrgN_stable = 0
            Else
                OrgN_stable = OrgN_stable - Math.Abs(Ntransfer)
            End If
            OrgN_active = OrgN_active + Math.Abs(Ntransfer)
        End If


        '*****************mineralization OrgN_active to NO3************************'
        FMD = beta_min * (f1 * f2) ^ 0.5 * OrgN_active
        NO3 = NO3 + FMD
        OrgN_active = OrgN_active - FMD

        '*****************mineralization of fresh material to OrgN_active************************'
        CNDC = 0.58 * rsd / (OrgN_fresh + NO3)

        ' Both ratios take 0.58 of rsd as carbon, and the C:N ratio uses NO3 after mineralization
        ' has added to it.
        L = 0.58 * rsd / (orgP_fresh + P_solution)
        ' The factor equals 1 at CNDC 25 and halves every further 25, giving 0.5 at 50; for the
        ' C:P ratio L it equals 1 at 200 and halves every further 200. The lower one applies, and
        ' lower ratios are capped at 1.
        alpha_res = Math.Min(Math.Exp(-0.693 * ((CNDC - 25) / 25)), Math.Exp(-0.693 * ((L - 200) / 200)))
        If alpha_res > 1 Then
            alpha_res = 1
        End If

        Nres = beta_residue * alpha_res * (f1 * f2) ^ 0.5
        ' The decayed amount leaves OrgN_fresh: 0.8 of it is added to NO3 and 0.2 to OrgN_active.
        f_fresh = 0.8 * Nres * OrgN_fresh
        NO3 = NO3 + f_fresh
        f_active_tot = 0.2 * Nres * OrgN_fresh
        OrgN_fresh = OrgN_fresh - f_fresh - f_active_tot
        OrgN_active = OrgN_active + f_active_tot

        '*****************nitrification and volitization************************'
        If Tsoil <= 5 Then
        Else
            ' This part is reached only above 5 °C, where alpha_T is above 0; otherwise the three
            ' ByRef flux outputs keep their passed-in values. alpha_T rises by 0.041 per degree,
            ' giving 0.41 at 15 °C.
            alpha_T = 0.41 * (Tsoil - 5) / 10
            ' FC 0.3 and PWP 0.1 put the threshold at 0.15, and WC 0.125 then gives a factor of
            ' 0.5, falling linearly to 0 at PWP.
            If WC < (0.25 * FC + 0.75 * PWP) Then
                alpha_theta = (WC - PWP) / (0.25 * (FC - PWP))
            Else
                alpha_theta = 1
            End If
            depth_mid = depth / 2
            ' beta_depth is 1 at the surface and falls as the layer midpoint deepens.
            beta_depth = 1 - depth_mid / (depth_mid + Math.Exp(4.706 - 0.0305 * depth_mid))
            nit = alpha_T * alpha_theta
            vol_NH4 = alpha_T * beta_depth * nu_CEC
            ' Both processes draw on one first-order NH4 loss at their combined rate, which is
            ' then split in proportion to f3 and f4; only the nitrified share goes to NO3.
            NH4_diff = NH4 * (1 - Math.Exp(-nit - vol_NH4))

            If NH4_diff > NH4 Then
                NH4_diff = NH4
            End If
            NH4 = NH4 - NH4_diff

            f3 = 1 - Math.Exp(-nit)
            f4 = 1 - Math.Exp(-vol_NH4)

            N_nitrification = f3 * NH4_diff / (f3 + f4)
            NO3 = NO3 + N_nitrification
            N_volatilization = f4 * NH4_diff / (f3 + f4)

            '*****************denitrification************************'
            If f2 >= Ywater_th Then
                ' Once f2 reaches Ywater_th, a fraction of the whole NO3 pool is lost, larger with
                ' warmer soil and more OM.
                N_denitrification = NO3 * (1 - Math.Exp(-Beta_denitrification * f1 * OM))
            Else
                N_denitrification = 0
            End If
            NO3 = NO3 - N_denitrification
        End If

    End Sub

    Public Sub P_initialisation(ByVal depth As Single, ByRef PSolution As Single, ByVal OrgN As Single, ByVal rsd As Single, _
          ByRef MineralP_active As Single, ByRef MineralP_stable As Single, ByRef Phumic As Single, _
          ByRef Pfresh As Single, ByVal PAI As Single, ByVal NP_ratio As Single, ByVal f As Single)

        ' PAI 0.4 makes active mineral P 1.5 times PSolution, and stable P starts at 4 times
        ' active, the ratio P_balance moves toward.
        MineralP_active = PSolution * ((1 - PAI) / PAI)
        MineralP_stable = 4 * MineralP_active
        Phumic = OrgN / NP_ratio
        Pfresh = f * rsd / 100 * (0.01 / depth)

    End Sub

    Public Sub P_balance(ByVal Tsoil As Single, ByVal FC As Single, ByVal WC As Single, _
               ByRef OrgN_active As Single, ByRef OrgN_stable As Single, ByRef OrgP_active As Single, ByRef OrgP_stable As Single, ByRef Phumic As Single, _
               ByRef orgP_fresh As Single, ByRef P_solution As Single, ByVal rsd As Single, ByVal orgN_fresh As Single, ByVal NO3 As Single, _
               ByVal Fert_P As Single, ByRef MineralP_active As Single, ByRef MineralP_stable As Single, ByVal beta_residue As Single, ByVal PAI As Single, ByVal beta_equ As Single)
        Dim f1, f2 As Single
        Dim CNDC, DMIN, Margp, Tran_mineralP, Tran_mineralP_stable, CPDC, f3, f4, PMN As Single
        Dim Pgama_residue As Single
        ' BCD keeps the entry value of solution P, so the PAI update measures only this call's
        ' gain.
        Dim BCD As Single = P_solution

        '*****************temperature and water factors************************'
        If Tsoil > 0 Then
            ' Unlike N_balance, f1 and f2 are not floored here.
            f1 = 0.9 * (Tsoil / (Tsoil + Math.Exp(9.93 - 0.312 * Tsoil))) + 0.1
            f2 = WC / FC
        End If

        ' These outputs are recomputed from Phumic on each call, split by the ratio of the organic
        ' N pools.
        OrgP_active = Phumic * OrgN_active / (OrgN_active + OrgN_stable)
        OrgP_stable = Phumic * OrgN_stable / (OrgN_active + OrgN_stable)


        DMIN = 0.0003
        'MineralisationFromOrganicCtoNutrients
        PMN = 1.4 * DMIN * (f1 * f2) ^ 0.5 * OrgP_active
        P_solution = P_solution + PMN
        If Phumic > PMN Then
            Phumic = Phumic - PMN
        Else
            Phumic = 0.0
        End If


        '        ******/MineralisationFromResidueCtoNutrient**********
        CNDC = 0.58 * rsd / (orgN_fresh + NO3)
        CPDC = 0.58 * rsd / (orgP_fresh + P_solution)
        Margp = Math.Min(Math.Exp(-0.693 * ((CNDC - 25) / 25)), Math.Exp(-0.693 * ((CPDC - 200) / 200)))
        If Margp > 1 Then
            Margp = 1
        End If
        Pgama_residue = beta_residue * Margp * (f1 * f2) ^ 0.5
        ' orgP_fresh loses the whole decayed amount, with 0.8 of it going to solution and 0.2 to
        ' Phumic.
        f3 = 0.8 * Pgama_residue * orgP_fresh
        P_solution = P_solution + f3
        f4 = 0.2 * Pgama_residue * orgP_fresh
        Phumic = Phumic + f4
        orgP_fresh = orgP_fresh - Pgama_residue * orgP_fresh

        '*****************P availability index from fertiliser************************'
        If Fert_P > 0 Then
            ' PAI is ByVal, so the new index affects only the sorption below.
            PAI = (P_solution - BCD) / Fert_P
        Else
            PAI = PAI
        End If

        '*****************Calculate change in soluble P via adsrobtion and desorbtion************************'

        If P_solution > (MineralP_active * (PAI / (1 - PAI))) Then
            ' The equilibrium is MineralP_active × PAI/(1 − PAI). Excess moves fully to active P,
            ' a shortfall is recovered at 10% of the gap, and the sign sets the direction. Active
            ' 15 and PAI 0.4 give 10: solution 12 becomes 10 with active 17, and solution 8
            ' becomes 8.2 with active 14.8.
            Tran_mineralP = P_solution - (MineralP_active * (PAI / (1 - PAI)))
        Else
            Tran_mineralP = 0.1 * (P_solution - (MineralP_active * (PAI / (1 - PAI))))
        End If
        'TransferBetweenLabileAndSolutionPsubroutineinSWAT
        If Tran_mineralP > 0 Then
            P_solution = P_solution - Tran_mineralP
            MineralP_active = MineralP_active + Tran_mineralP
        Else
            P_solution = P_solution - Tran_mineralP
            MineralP_active = MineralP_active + Tran_mineralP
        End If

        '*****************Calculate change in active P vs stable************************'
        If MineralP_stable < (4 * MineralP_active) Then
            ' A shortfall below 4 times active is filled at the beta_equ rate; a surplus returns
            ' to active at a tenth of it.
            Tran_mineralP_stable = beta_equ * (4 * MineralP_active - MineralP_stable)
        Else
            Tran_mineralP_stable = 0.1 * beta_equ * (4 * MineralP_active - MineralP_stable)
        End If
        'TransferBetweenLabileAndStableP________'
        If Tran_mineralP_stable > 0 Then
            MineralP_stable = MineralP_stable + Tran_mineralP_stable
            MineralP_active = MineralP_active - Tran_mineralP_stable
        Else
            MineralP_stable = MineralP_stable + Tran_mineralP_stable
            MineralP_active = MineralP_active - Tran_mineralP_stable
        End If

    End Sub

End Class
