Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rolls one specific weapon of the given grade and adds its name to Lst_Booty.
    ''' </summary>
    Private Function doSpecificWeapon(ByVal strclass As String)
        ' Holds one percentile roll from 1 to 100. Rnd() is below 1, so Rnd() * 100 + 1 stays
        ' below 101, and Int cuts it down. Rnd() of 0.999 gives 100.9, which becomes 100.
        Dim intRolled As Integer
        ' Is set only inside a matching case. It keeps its default of 0 when strclass names no
        ' grade, because no case runs then.
        Dim intClass As Integer

        ' One roll is shared by all three grade tables. Only the table matching strclass reads it.
        intRolled = CInt(Int(Rnd() * 100 + 1))

        ' strclass must be exactly "Minor", "Medium" or "Major". Any other string matches none of
        ' the three blocks, and nothing is added.
        If strclass = "Minor" Then
            ' The minor bands give 15% Sleep Arrow, 10% Screaming Bolt, 20% each masterwork blade,
            ' 5% Slaying Arrow and 10% each remaining item. A roll of 50 falls in 46 To 65 and
            ' gives the cold iron longsword.
            Select Case intRolled
                Case 1 To 15
                    intClass = 1
                    Lst_Booty.Items.Add("Sleep Arrow")
                Case 16 To 25
                    intClass = 2
                    Lst_Booty.Items.Add("Screaming Bolt")
                Case 26 To 45
                    intClass = 3
                    Lst_Booty.Items.Add("MW Silver Dagger")
                Case 46 To 65
                    intClass = 4
                    Lst_Booty.Items.Add("MW Cold Iron Longsword")
                Case 66 To 75
                    intClass = 5
                    Lst_Booty.Items.Add("Javelin of Lightning")
                Case 76 To 80
                    intClass = 6
                    ' The bane roll runs before the arrow's name is added. Anything it lists
                    ' therefore appears above "Slaying Arrow" in Lst_Booty.
                    DoSpecialAbilityRangedBane()
                    Lst_Booty.Items.Add("Slaying Arrow")
                Case 81 To 90
                    intClass = 7
                    Lst_Booty.Items.Add("Adamantine Dagger")
                Case 91 To 100
                    intClass = 8
                    Lst_Booty.Items.Add("Adamantine Battleaxe")
            End Select
        End If

        ' The medium table starts at Javelin of Lightning, the fifth minor entry. Each item keeps
        ' the same intClass number it has in the other grades, so an item shared between tables
        ' must keep its number.
        If strclass = "Medium" Then
            ' The medium bands range from 2 values for Oathbow to 9 each for the first, third and
            ' fourth entries, and together they cover 1 to 100. A roll of 70 falls in 67 To 74 and
            ' gives Flame Tongue.
            Select Case intRolled
                Case 1 To 9
                    intClass = 5
                    Lst_Booty.Items.Add("Javelin of Lightning")
                Case 10 To 15
                    intClass = 6
                    ' As in the minor table, the bane roll comes before the arrow's name.
                    DoSpecialAbilityRangedBane()
                    Lst_Booty.Items.Add("Slaying Arrow")
                Case 16 To 24
                    intClass = 7
                    Lst_Booty.Items.Add("Adamantine Dagger")
                Case 25 To 33
                    intClass = 8
                    Lst_Booty.Items.Add("Adamantine Battleaxe")
                Case 34 To 37
                    intClass = 9
                    ' Unlike Slaying Arrow, this entry makes no bane call, so only its name is
                    ' added.
                    Lst_Booty.Items.Add("Greater Slaying Arrow")
                Case 38 To 40
                    intClass = 10
                    Lst_Booty.Items.Add("Shatterspike")
                Case 41 To 46
                    intClass = 11
                    Lst_Booty.Items.Add("Dagger of Venom")
                Case 47 To 51
                    intClass = 12
                    Lst_Booty.Items.Add("Trident of Warning")
                Case 52 To 57
                    intClass = 13
                    Lst_Booty.Items.Add("Assassin's Dagger")
                Case 58 To 62
                    intClass = 14
                    Lst_Booty.Items.Add("Shifter's Sorrow")
                Case 63 To 66
                    intClass = 15
                    Lst_Booty.Items.Add("Trident of Fish Command")
                Case 67 To 74
                    intClass = 16
                    Lst_Booty.Items.Add("Flame Tongue")
                Case 75 To 79
                    intClass = 17
                    ' The Luck Blade is split into separate rows by wish count. Only the zero-wish
                    ' row is in the medium table; the major table adds the one-, two- and
                    ' three-wish rows under their own numbers.
                    Lst_Booty.Items.Add("Luck Blade (0 Wishes)")
                Case 80 To 86
                    intClass = 18
                    Lst_Booty.Items.Add("Sword of Subtlety")
                Case 87 To 91
                    intClass = 19
                    Lst_Booty.Items.Add("Sword of the Planes")
                Case 92 To 95
                    intClass = 20
                    Lst_Booty.Items.Add("Nine Lives Stealer")
                Case 96 To 98
                    intClass = 21
                    Lst_Booty.Items.Add("Sword of Life Stealing")
                Case 99 To 100
                    intClass = 22
                    Lst_Booty.Items.Add("Oathbow")
            End Select
        End If

        ' The major table starts at Assassin's Dagger, number 13, and shares numbers 13 to 22 with
        ' the medium table.
        If strclass = "Major" Then
            ' The major bands end with the rarest items. Mace of Smiting takes 4 values, the
            ' two-wish blade and Holy Avenger take 2 each, and the three-wish blade is reached
            ' only on 100. A roll of 88 falls in 85 To 91 and gives the one-wish Luck Blade.
            Select Case intRolled
                Case 1 To 4
                    intClass = 13
                    Lst_Booty.Items.Add("Assassin's Dagger")
                Case 5 To 7
                    intClass = 14
                    Lst_Booty.Items.Add("Shifter's Sorrow")
                Case 8 To 9
                    intClass = 15
                    Lst_Booty.Items.Add("Trident of Fish Command")
                Case 10 To 13
                    intClass = 16
                    Lst_Booty.Items.Add("Flame Tongue")
                Case 14 To 17
                    intClass = 17
                    Lst_Booty.Items.Add("Luck Blade (0 Wishes)")
                Case 18 To 24
                    intClass = 18
                    Lst_Booty.Items.Add("Sword of Subtlety")
                Case 25 To 31
                    intClass = 19
                    Lst_Booty.Items.Add("Sword of the Planes")
                Case 32 To 37
                    intClass = 20
                    Lst_Booty.Items.Add("Nine Lives Stealer")
                Case 38 To 42
                    intClass = 21
                    Lst_Booty.Items.Add("Sword of Life Stealing")
                Case 43 To 46
                    intClass = 22
                    Lst_Booty.Items.Add("Oathbow")
                Case 47 To 51
                    intClass = 23
                    Lst_Booty.Items.Add("Mace of Terror")
                Case 52 To 57
                    intClass = 24
                    Lst_Booty.Items.Add("Life Drinker")
                Case 58 To 62
                    intClass = 25
                    Lst_Booty.Items.Add("Sylvan Scimitar")
                Case 63 To 67
                    intClass = 26
                    Lst_Booty.Items.Add("Rapier of Puncturing")
                Case 68 To 73
                    intClass = 27
                    Lst_Booty.Items.Add("Sun Blade")
                Case 74 To 79
                    intClass = 28
                    Lst_Booty.Items.Add("Frost Brand")
                Case 80 To 84
                    intClass = 29
                    Lst_Booty.Items.Add("Dwarven Thrower")
                Case 85 To 91
                    intClass = 30
                    Lst_Booty.Items.Add("Luck Blade (1 Wish)")
                Case 92 To 95
                    intClass = 31
                    Lst_Booty.Items.Add("Mace of Smiting")
                Case 96 To 97
                    intClass = 32
                    Lst_Booty.Items.Add("Luck Blade (2 Wish)")
                Case 98 To 99
                    intClass = 33
                    Lst_Booty.Items.Add("Holy Avenger")
                Case 100
                    intClass = 34
                    Lst_Booty.Items.Add("Luck Blade (3 Wishes)")
            End Select
        End If
    End Function

    ''' <summary>
    ''' Adds one melee weapon special ability of the given grade to Lst_Booty and rolls again where
    ''' the table says so. Grades other than "Minor", "Medium" and "Major" add nothing.
    ''' </summary>
    Private Sub DoSpecialAbilityMelee(ByVal strclass As String)
        ' Each For statement below overwrites this initial 1.
        Dim intLoop As Integer = 1
        ' Is drawn again on every pass, so each extra pass from a roll-again gets its own number
        ' instead of reusing the earlier one.
        Dim intRolled As Integer

        ' The three grade checks are separate If blocks, not ElseIf. Only one can match because
        ' the grade strings differ, so at most one loop runs per call.
        If strclass = "Minor" Then
            ' The loop runs once unless the roll-again case lowers intLoop.
            For intLoop = 1 To 1
                intRolled = CInt(Int(Rnd() * 100 + 1))

                ' The minor bands give 10% bane, 11% Keen and 1% roll again. Vicious stops at 99
                ' because 100 is the roll-again value.
                Select Case intRolled
                    Case 1 To 10
                        ' A bane result goes to a separate routine instead of adding a fixed
                        ' string here. Whatever that routine adds lands at this point in the list,
                        ' between rows from earlier and later passes.
                        Call DoSpecialAbilityMeleeBane()
                    Case 11 To 17
                        Lst_Booty.Items.Add("Defending")
                    Case 18 To 27
                        Lst_Booty.Items.Add("Flaming")
                    Case 28 To 37
                        Lst_Booty.Items.Add("Frost")
                    Case 38 To 47
                        Lst_Booty.Items.Add("Shock")
                    Case 48 To 56
                        Lst_Booty.Items.Add("Ghost Touch")
                    Case 57 To 67
                        Lst_Booty.Items.Add("Keen")
                    Case 68 To 71
                        Lst_Booty.Items.Add("Ki Focus")
                    Case 72 To 75
                        Lst_Booty.Items.Add("Merciful")
                    Case 76 To 82
                        Lst_Booty.Items.Add("Might Cleaving")
                    Case 83 To 87
                        Lst_Booty.Items.Add("Spell Storing")
                    Case 88 To 91
                        Lst_Booty.Items.Add("Throwing")
                    Case 92 To 95
                        Lst_Booty.Items.Add("Thundering")
                    Case 96 To 99
                        Lst_Booty.Items.Add("Vicious")
                    ' Roll again: subtracting 2 here and adding 1 at Next leaves intLoop at 0, so
                    ' passes 0 and 1 run. That gives two fresh rolls on this same table, and each
                    ' of them can roll again in turn.
                    Case 100
                        ' Passes can chain. If the pass at 0 also rolls 100, intLoop goes from 0
                        ' to -2 and Next makes it -1, so passes -1, 0 and 1 follow. Each
                        ' roll-again replaces its own pass with two, so the loop ends only when
                        ' every pending pass draws a non-roll-again value.
                        intLoop -= 2
                End Select
            Next
        End If

        ' The loop and roll-again work as in the minor block. Only the band table differs, and
        ' here roll again covers more values.
        If strclass = "Medium" Then
            For intLoop = 1 To 1
                intRolled = CInt(Int(Rnd() * 100 + 1))

                ' Compared with minor, the medium table narrows the shared entries to make room
                ' for Anarchic through Wounding. Bane drops to 6%, and Merciful, Thundering and
                ' Wounding take 2% each.
                Select Case intRolled
                    Case 1 To 6
                        Call DoSpecialAbilityMeleeBane()
                    Case 7 To 12
                        Lst_Booty.Items.Add("Defending")
                    Case 13 To 19
                        Lst_Booty.Items.Add("Flaming")
                    Case 20 To 26
                        Lst_Booty.Items.Add("Frost")
                    Case 27 To 33
                        Lst_Booty.Items.Add("Shock")
                    Case 34 To 38
                        Lst_Booty.Items.Add("Ghost Touch")
                    Case 39 To 44
                        Lst_Booty.Items.Add("Keen")
                    Case 45 To 48
                        Lst_Booty.Items.Add("Ki Focus")
                    Case 49 To 50
                        Lst_Booty.Items.Add("Merciful")
                    Case 51 To 54
                        Lst_Booty.Items.Add("Might Cleaving")
                    Case 55 To 59
                        Lst_Booty.Items.Add("Spell Storing")
                    Case 60 To 63
                        Lst_Booty.Items.Add("Throwing")
                    Case 64 To 65
                        Lst_Booty.Items.Add("Thundering")
                    Case 66 To 69
                        Lst_Booty.Items.Add("Vicious")
                    Case 70 To 72
                        Lst_Booty.Items.Add("Anarchic")
                    Case 73 To 75
                        Lst_Booty.Items.Add("Axiomatic")
                    Case 76 To 78
                        Lst_Booty.Items.Add("Disruption")
                    Case 79 To 81
                        Lst_Booty.Items.Add("Flaming Burst")
                    Case 82 To 84
                        Lst_Booty.Items.Add("Icy Burst")
                    Case 85 To 87
                        Lst_Booty.Items.Add("Holy Shocking")
                    Case 88 To 90
                        Lst_Booty.Items.Add("Shocking Burst")
                    Case 91 To 93
                        Lst_Booty.Items.Add("Unholy")
                    Case 94 To 95
                        Lst_Booty.Items.Add("Wounding")
                    ' At this grade, 96 to 100 means roll again, five chances in a hundred. It
                    ' works the same way as the minor case: two more rolls follow.
                    Case 96 To 100
                        ' As in the minor block, this puts the pass count two higher. The For
                        ' bound stays at 1, so the loop keeps running until intLoop climbs back
                        ' past 1.
                        intLoop -= 2
                End Select
            Next
        End If

        ' The major block repeats the same loop. Its table has no Defending or Keen rows, so those
        ' abilities come only from the minor and medium grades.
        If strclass = "Major" Then
            For intLoop = 1 To 1
                intRolled = CInt(Int(Rnd() * 100 + 1))

                ' Some names appear in two bands here, and their chances add up. Shocking Burst
                ' covers 70 To 74 and 87 To 88 for 7%, and Unholy covers 75 To 78 and 89 To 90 for
                ' 6%. Renaming one band changes only that band's share.
                Select Case intRolled
                    Case 1 To 3
                        ' Bane falls to 3% at this grade, the lowest of the three tables.
                        Call DoSpecialAbilityMeleeBane()
                    Case 4 To 6
                        Lst_Booty.Items.Add("Flaming")
                    Case 7 To 9
                        Lst_Booty.Items.Add("Frost")
                    Case 10 To 12
                        Lst_Booty.Items.Add("Shock")
                    Case 13 To 15
                        Lst_Booty.Items.Add("Ghost Touch")
                    Case 16 To 19
                        Lst_Booty.Items.Add("Ki Focus")
                    Case 20 To 21
                        Lst_Booty.Items.Add("Merciful")
                    Case 22 To 24
                        Lst_Booty.Items.Add("Might Cleaving")
                    Case 25 To 28
                        Lst_Booty.Items.Add("Spell Storing")
                    Case 29 To 32
                        Lst_Booty.Items.Add("Throwing")
                    Case 33 To 36
                        Lst_Booty.Items.Add("Thundering")
                    Case 37 To 41
                        Lst_Booty.Items.Add("Vicious")
                    Case 42 To 46
                        Lst_Booty.Items.Add("Anarchic")
                    Case 47 To 49
                        Lst_Booty.Items.Add("Axiomatic")
                    Case 50 To 54
                        Lst_Booty.Items.Add("Disruption")
                    Case 55 To 59
                        Lst_Booty.Items.Add("Flaming Burst")
                    Case 60 To 64
                        Lst_Booty.Items.Add("Icy Burst")
                    Case 65 To 69
                        Lst_Booty.Items.Add("Holy")
                    Case 70 To 74
                        Lst_Booty.Items.Add("Shocking Burst")
                    Case 75 To 78
                        Lst_Booty.Items.Add("Unholy")
                    Case 79 To 83
                        Lst_Booty.Items.Add("Wounding")
                    Case 84 To 86
                        Lst_Booty.Items.Add("Holy Shocking")
                    Case 87 To 88
                        Lst_Booty.Items.Add("Shocking Burst")
                    Case 89 To 90
                        Lst_Booty.Items.Add("Unholy")
                    ' At this grade, 91 to 100 means roll again, so a tenth of major rolls lead to
                    ' two more rolls on this table.
                    Case 91 To 100
                        ' A roll of 95 here leads to two more passes. If those roll 20 and 60,
                        ' Merciful and then Icy Burst are added in that order, and the loop ends.
                        intLoop -= 2
                End Select
            Next
        End If
    End Sub

End Class
