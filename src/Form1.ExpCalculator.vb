' Calculates experience shares for up to six players from a monster challenge rating, a foe count
' and a bonus choice, and keeps a running total for each player. The calculate handler fills the
' shared lookup table on first use through sub_Define_Matrix. It then works out each checked
' player's share, logs it to the kill list and stores it in arrExpAdd. The add handler folds
' arrExpAdd into arrTotalExp and shows the totals, so a calculation must come before an add for
' anything to change. The reset handler clears the log, the totals and the pending shares, but
' leaves the lookup table and its flag as they are.
Imports System.Math
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each player gets a pool from the column for their own level, and that pool is then divided
    ''' by the number of checked players. The arrays are sized 0 to 6, and only slots 1 to 6 are
    ''' used.
    ''' </summary>
    Private Sub Button_Exp_Calc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exp_Calc.Click
        Dim int_ExpPool(6) As Integer
        Dim int_ExpAdd(6) As Integer
        ' Levels are held as Short, so the Double from Val is rounded on assignment; a level of
        ' 3.6 becomes 4.
        Dim arrPlayer(6) As Short

        Dim shr_PlayerCount As Short = 0
        Dim s As Short
        Dim strExpTxt As String

        ' Builds the lookup table before the first lookup below.
        If Not bool_Matrix_Complete Then
            Call sub_Define_Matrix()
        End If

        ' The count of checked boxes is the divisor for every share below and can be anything from
        ' 0 to 6.
        If Check_Exp_P1.Checked = True Then shr_PlayerCount += 1
        If Check_Exp_P2.Checked = True Then shr_PlayerCount += 1
        If Check_Exp_P3.Checked = True Then shr_PlayerCount += 1
        If Check_Exp_P4.Checked = True Then shr_PlayerCount += 1
        If Check_Exp_P5.Checked = True Then shr_PlayerCount += 1
        If Check_Exp_P6.Checked = True Then shr_PlayerCount += 1

        ' Every box is read, even when its player is unchecked. Val reads empty or non-numeric text
        ' as level 0, which is worth nothing. Each value is used as the level column.
        arrPlayer(1) = Val(TextBox_Exp_P1.Text)
        arrPlayer(2) = Val(TextBox_Exp_p2.Text)
        arrPlayer(3) = Val(TextBox_Exp_P3.Text)
        arrPlayer(4) = Val(TextBox_Exp_P4.Text)
        arrPlayer(5) = Val(TextBox_Exp_P5.Text)
        arrPlayer(6) = Val(TextBox_Exp_P6.Text)

        ' Each pool is the table value for (CR, player level) times the number of foes.
        ' Num_EXP_CR.Value is a Decimal, so it is converted for the index, and the product is a
        ' Decimal that CInt rounds half to even. Example: CR 3, level 4 and 2 foes give 800 * 2 =
        ' 1600.
        For s = 1 To 6
            int_ExpPool(s) = CInt(arrExpValue(CInt(Num_EXP_CR.Value), arrPlayer(s)) * Num_Exp_Foes.Value)
        Next

        'Apply the Exp Bonus
        For s = 1 To 6
            ' The bonus is chosen by exact text match, and any other text leaves the pool
            ' unchanged. Example: 33% on 1600 adds 528, giving 2128. The Double result goes
            ' through CInt, which rounds halves to even, so 5% on 250 gives 262.5 and then 262.
            If Dom_ExpBonus.Text = "0%" Then
                'Do Nothing
            ElseIf Dom_ExpBonus.Text = "5%" Then
                int_ExpPool(s) = CInt(int_ExpPool(s) + (int_ExpPool(s) * 0.05))
            ElseIf Dom_ExpBonus.Text = "10%" Then
                int_ExpPool(s) = CInt(int_ExpPool(s) + (int_ExpPool(s) * 0.1))
            ElseIf Dom_ExpBonus.Text = "25%" Then
                int_ExpPool(s) = CInt(int_ExpPool(s) + (int_ExpPool(s) * 0.25))
            ElseIf Dom_ExpBonus.Text = "33%" Then
                int_ExpPool(s) = CInt(int_ExpPool(s) + (int_ExpPool(s) * 0.33))
            ElseIf Dom_ExpBonus.Text = "50%" Then
                int_ExpPool(s) = CInt(int_ExpPool(s) + (int_ExpPool(s) * 0.5))
            End If
        Next
        ' This check comes before the division, so a zero count never reaches it. Leaving here
        ' does not touch arrExpAdd, so the shares from the previous calculation stay pending for
        ' the add button.
        If shr_PlayerCount = 0 Then
            MsgBox("You have no players selected")
            Exit Sub
        End If
        ' Only checked players get a share, and the others stay 0. Round uses to-even rounding on
        ' the Double quotient. Example: 2128 / 3 = 709.33 gives 709.
        For s = 1 To 6
            If s = 1 And Check_Exp_P1.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
            If s = 2 And Check_Exp_P2.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
            If s = 3 And Check_Exp_P3.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
            If s = 4 And Check_Exp_P4.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
            If s = 5 And Check_Exp_P5.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
            If s = 6 And Check_Exp_P6.Checked = True Then
                int_ExpAdd(s) = CInt(Round(int_ExpPool(s) / shr_PlayerCount))
            End If
        Next

        ' All six slots are copied, zeros included, so an unchecked player's old pending share is
        ' overwritten with 0.
        For s = 1 To 6
            arrExpAdd(s) = int_ExpAdd(s)
        Next
        ' The separator and header are added on every calculation; only the reset button clears
        ' the list.
        ListBox_Exp_Kills.Items.Add("---------------------")
        strExpTxt = (CStr(Num_Exp_Foes.Value) & " monster(s) at CR" & CStr(Num_EXP_CR.Value)) & ":"
        ListBox_Exp_Kills.Items.Add(strExpTxt)

        For s = 1 To 6
            ' A checked player whose share is 0 (level 0 or an unset table cell) is left out of
            ' the log, as are unchecked players. Each line shows the share, then that player's own
            ' pool over the player count.
            If int_ExpAdd(s) > 0 Then
                strExpTxt = "Player " & CStr(s) & ": " & CStr(int_ExpAdd(s)) & " exp. (" & CStr(int_ExpPool(s)) & " / " & CStr(shr_PlayerCount) & ")"
                ListBox_Exp_Kills.Items.Add(strExpTxt)
            End If
        Next

    End Sub

    ''' <summary>
    ''' Adds the pending shares to the running totals. arrExpAdd is not cleared here, so pressing
    ''' again adds the same shares once more, until a new calculation or a reset replaces them.
    ''' </summary>
    Private Sub Button_Exp_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exp_Add.Click
        Dim s As Short = 0

        For s = 1 To 6
            arrTotalExp(s) = (arrTotalExp(s) + arrExpAdd(s))
        Next
        ' The labels show the totals as plain numbers through CStr, not in the zero-padded form
        ' that reset puts there.
        Label_Exp_Ttl1.Text = CStr(arrTotalExp(1))
        Label_exp_Ttl2.Text = CStr(arrTotalExp(2))
        Label_Exp_Ttl3.Text = CStr(arrTotalExp(3))
        Label_Exp_Ttl4.Text = CStr(arrTotalExp(4))
        Label_Exp_Ttl5.Text = CStr(arrTotalExp(5))
        Label_Exp_Ttl6.Text = CStr(arrTotalExp(6))
    End Sub

    ''' <summary>
    ''' Pending shares and totals are zeroed together, so an add pressed right after a reset changes
    ''' nothing until the next calculation.
    ''' </summary>
    Private Sub Button_Exp_Reset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Exp_Reset.Click
        Dim s As Short

        ListBox_Exp_Kills.Items.Clear()
        Label_Exp_Ttl1.Text = "000,000"
        Label_exp_Ttl2.Text = "000,000"
        Label_Exp_Ttl3.Text = "000,000"
        Label_Exp_Ttl4.Text = "000,000"
        Label_Exp_Ttl5.Text = "000,000"
        Label_Exp_Ttl6.Text = "000,000"

        For s = 1 To 6
            arrExpAdd(s) = 0
            arrTotalExp(s) = 0
        Next
    End Sub

    ''' <summary>
    ''' Fills arrExpValue with rows indexed by challenge rating 1 to 20 and columns by player level
    ''' 1 to 20. Every cell is zeroed first, so any pairing not set below stays 0 and gives no
    ''' experience. Within each row the value falls as player level rises. Example: CR 1 gives 300
    ''' for levels 1 to 6, 263 at 7, 200 at 8, and 0 from 9 upward.
    ''' </summary>
    Private Sub sub_Define_Matrix()
        Dim CR_Level As Short
        Dim Player_Level As Short

        For CR_Level = 1 To 20
            For Player_Level = 1 To 20
                arrExpValue(CR_Level, Player_Level) = 0
            Next
        Next

        ' Each of these loops gives one shared value to the lowest levels of a row, and the rest
        ' of that row is set cell by cell.
        For Player_Level = 1 To 6
            arrExpValue(1, Player_Level) = 300
        Next
        arrExpValue(1, 7) = 263
        arrExpValue(1, 8) = 200

        'CR 2 Array Setup
        For Player_Level = 1 To 4
            arrExpValue(2, Player_Level) = 600
        Next
        arrExpValue(2, 5) = 500
        arrExpValue(2, 6) = 450
        arrExpValue(2, 7) = 394
        arrExpValue(2, 8) = 300
        arrExpValue(2, 9) = 225

        'CR 3 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(3, Player_Level) = 900
        Next
        arrExpValue(3, 4) = 800
        arrExpValue(3, 5) = 750
        arrExpValue(3, 6) = 600
        arrExpValue(3, 7) = 525
        arrExpValue(3, 8) = 450
        arrExpValue(3, 9) = 338
        arrExpValue(3, 10) = 250

        'CR 4 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(4, Player_Level) = 1350
        Next
        arrExpValue(4, 4) = 1200
        arrExpValue(4, 5) = 1000
        arrExpValue(4, 6) = 900
        arrExpValue(4, 7) = 700
        arrExpValue(4, 8) = 600
        arrExpValue(4, 9) = 506
        arrExpValue(4, 10) = 375
        arrExpValue(4, 11) = 275

        'CR 5 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(5, Player_Level) = 1800
        Next
        arrExpValue(5, 4) = 1600
        arrExpValue(5, 5) = 1500
        arrExpValue(5, 6) = 1200
        arrExpValue(5, 7) = 1050
        arrExpValue(5, 8) = 800
        arrExpValue(5, 9) = 675
        arrExpValue(5, 10) = 563
        arrExpValue(5, 11) = 413
        arrExpValue(5, 12) = 300

        'CR 6 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(6, Player_Level) = 2700
        Next
        arrExpValue(6, 4) = 2400
        arrExpValue(6, 5) = 2250
        arrExpValue(6, 6) = 1800
        arrExpValue(6, 7) = 1400
        arrExpValue(6, 8) = 1200
        arrExpValue(6, 9) = 900
        arrExpValue(6, 10) = 750
        arrExpValue(6, 11) = 619
        arrExpValue(6, 12) = 450
        arrExpValue(6, 13) = 325


        'CR 7 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(7, Player_Level) = 3600
        Next
        arrExpValue(7, 4) = 3200
        arrExpValue(7, 5) = 3000
        arrExpValue(7, 6) = 2700
        arrExpValue(7, 7) = 2100
        arrExpValue(7, 8) = 1600
        arrExpValue(7, 9) = 1350
        arrExpValue(7, 10) = 1000
        arrExpValue(7, 11) = 825
        arrExpValue(7, 12) = 675
        arrExpValue(7, 13) = 488
        arrExpValue(7, 14) = 350
        ' This explicit 0 matches the cleared value, so level 15 against CR 7 gives nothing.
        arrExpValue(7, 15) = 0

        'CR 8 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(8, Player_Level) = 5400
        Next
        arrExpValue(8, 4) = 4800
        arrExpValue(8, 5) = 4500
        arrExpValue(8, 6) = 3600
        arrExpValue(8, 7) = 3150
        arrExpValue(8, 8) = 2400
        arrExpValue(8, 9) = 1800
        arrExpValue(8, 10) = 1500
        arrExpValue(8, 11) = 1100
        arrExpValue(8, 12) = 900
        arrExpValue(8, 13) = 731
        arrExpValue(8, 14) = 525
        arrExpValue(8, 15) = 375

        'CR 9 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(9, Player_Level) = 7200
        Next
        arrExpValue(9, 4) = 6400
        arrExpValue(9, 5) = 6000
        arrExpValue(9, 6) = 5400
        arrExpValue(9, 7) = 4200
        arrExpValue(9, 8) = 3600
        arrExpValue(9, 9) = 2700
        arrExpValue(9, 10) = 2000
        arrExpValue(9, 11) = 1650
        arrExpValue(9, 12) = 1200
        arrExpValue(9, 13) = 975
        arrExpValue(9, 14) = 788
        arrExpValue(9, 15) = 563
        arrExpValue(9, 16) = 400

        'CR 10 Array Setup
        For Player_Level = 1 To 3
            arrExpValue(10, Player_Level) = 10800
        Next
        arrExpValue(10, 4) = 9600
        arrExpValue(10, 5) = 9000
        arrExpValue(10, 6) = 7200
        arrExpValue(10, 7) = 6300
        arrExpValue(10, 8) = 4800
        arrExpValue(10, 9) = 4050
        arrExpValue(10, 10) = 3000
        arrExpValue(10, 11) = 2200
        arrExpValue(10, 12) = 1800
        arrExpValue(10, 13) = 1300
        arrExpValue(10, 14) = 1050
        arrExpValue(10, 15) = 844
        arrExpValue(10, 16) = 600
        arrExpValue(10, 17) = 425


        'CR 11 Array Setup
        arrExpValue(11, 4) = 12800
        arrExpValue(11, 5) = 12000
        arrExpValue(11, 6) = 10800
        arrExpValue(11, 7) = 8400
        arrExpValue(11, 8) = 7200
        arrExpValue(11, 9) = 5400
        arrExpValue(11, 10) = 4500
        arrExpValue(11, 11) = 3300
        arrExpValue(11, 12) = 2400
        arrExpValue(11, 13) = 1950
        arrExpValue(11, 14) = 1400
        arrExpValue(11, 15) = 1125
        arrExpValue(11, 16) = 900
        arrExpValue(11, 17) = 638
        arrExpValue(11, 18) = 450

        'CR 12 Array Setup
        arrExpValue(12, 5) = 18000
        arrExpValue(12, 6) = 14400
        arrExpValue(12, 7) = 12600
        arrExpValue(12, 8) = 9600
        arrExpValue(12, 9) = 8100
        arrExpValue(12, 10) = 6000
        arrExpValue(12, 11) = 4950
        arrExpValue(12, 12) = 3600
        arrExpValue(12, 13) = 2600
        arrExpValue(12, 14) = 2100
        arrExpValue(12, 15) = 1500
        arrExpValue(12, 16) = 1200
        arrExpValue(12, 17) = 956
        arrExpValue(12, 18) = 675
        arrExpValue(12, 19) = 475
        arrExpValue(12, 20) = 0

        'CR 13 Array Setup
        arrExpValue(13, 6) = 21600
        arrExpValue(13, 7) = 16800
        arrExpValue(13, 8) = 14400
        arrExpValue(13, 9) = 10800
        arrExpValue(13, 10) = 9000
        arrExpValue(13, 11) = 6600
        arrExpValue(13, 12) = 5400
        arrExpValue(13, 13) = 3900
        arrExpValue(13, 14) = 2800
        arrExpValue(13, 15) = 2250
        arrExpValue(13, 16) = 1600
        arrExpValue(13, 17) = 1275
        arrExpValue(13, 18) = 1013
        arrExpValue(13, 19) = 713
        arrExpValue(13, 20) = 500

        'CR 14 Array Setup
        arrExpValue(14, 7) = 25200
        arrExpValue(14, 8) = 19200
        arrExpValue(14, 9) = 16200
        arrExpValue(14, 10) = 12000
        arrExpValue(14, 11) = 9900
        arrExpValue(14, 12) = 7200
        arrExpValue(14, 13) = 5850
        arrExpValue(14, 14) = 4200
        arrExpValue(14, 15) = 3000
        arrExpValue(14, 16) = 2400
        arrExpValue(14, 17) = 1700
        arrExpValue(14, 18) = 1350
        arrExpValue(14, 19) = 1069
        arrExpValue(14, 20) = 750

        'CR 15 Array Setup
        arrExpValue(15, 8) = 28800
        arrExpValue(15, 9) = 21600
        arrExpValue(15, 10) = 18000
        arrExpValue(15, 11) = 13200
        arrExpValue(15, 12) = 10800
        arrExpValue(15, 13) = 7800
        arrExpValue(15, 14) = 6300
        arrExpValue(15, 15) = 4500
        arrExpValue(15, 16) = 3200
        arrExpValue(15, 17) = 2550
        arrExpValue(15, 18) = 1800
        arrExpValue(15, 19) = 1425
        arrExpValue(15, 20) = 1000

        'CR 16 Array Setup
        arrExpValue(16, 9) = 32400
        arrExpValue(16, 10) = 24000
        arrExpValue(16, 11) = 19800
        arrExpValue(16, 12) = 14400
        arrExpValue(16, 13) = 11700
        arrExpValue(16, 14) = 8400
        arrExpValue(16, 15) = 6750
        arrExpValue(16, 16) = 4800
        arrExpValue(16, 17) = 3400
        arrExpValue(16, 18) = 2700
        arrExpValue(16, 19) = 1900
        arrExpValue(16, 20) = 1500

        'CR 17 Array Setup
        arrExpValue(17, 10) = 36000
        arrExpValue(17, 11) = 26400
        arrExpValue(17, 12) = 21600
        arrExpValue(17, 13) = 15600
        arrExpValue(17, 14) = 12600
        arrExpValue(17, 15) = 9000
        arrExpValue(17, 16) = 7200
        arrExpValue(17, 17) = 5100
        arrExpValue(17, 18) = 3600
        arrExpValue(17, 19) = 2850
        arrExpValue(17, 20) = 2000

        'CR 18 Array Setup
        arrExpValue(18, 11) = 39600
        arrExpValue(18, 12) = 28800
        arrExpValue(18, 13) = 23400
        arrExpValue(18, 14) = 16800
        arrExpValue(18, 15) = 13500
        arrExpValue(18, 16) = 9600
        arrExpValue(18, 17) = 7650
        arrExpValue(18, 18) = 5400
        arrExpValue(18, 19) = 3800
        arrExpValue(18, 20) = 3000

        'CR 19 Array Setup
        arrExpValue(19, 12) = 43200
        arrExpValue(19, 13) = 31200
        arrExpValue(19, 14) = 25200
        arrExpValue(19, 15) = 18000
        arrExpValue(19, 16) = 14400
        arrExpValue(19, 17) = 10200
        arrExpValue(19, 18) = 8100
        arrExpValue(19, 19) = 5700
        arrExpValue(19, 20) = 4000

        'CR 20 Array Setup
        arrExpValue(20, 13) = 46800
        arrExpValue(20, 14) = 33600
        arrExpValue(20, 15) = 27000
        arrExpValue(20, 16) = 19200
        arrExpValue(20, 17) = 15300
        arrExpValue(20, 18) = 10800
        arrExpValue(20, 19) = 8550
        arrExpValue(20, 20) = 6000

        ' The flag is set only after every cell is written, so the calculate handler builds the
        ' table once and later clicks skip the rebuild.
        bool_Matrix_Complete = True
    End Sub

End Class
