' Rolls percentile tables to add magic ranged weapon abilities, bane creature types and common
' ranged or melee weapons to the form's Lst_Booty list as text entries. DoSpecialAbilityRanged
' picks one of three tables by its class string and hands Bane results to
' DoSpecialAbilityRangedBane for a second roll. None of the methods return a value: every result
' is an item appended to Lst_Booty, so the order of calls fixes the order of entries. All rolls
' draw from the shared Rnd sequence, so adding or removing a roll anywhere shifts every later
' result. The weapon methods use the bonus only to build the label text.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds special ability entries for one ranged weapon, using the table named by strclass. The
    ''' three tables cover every roll from 1 to 100, so each pass adds one entry or asks for more
    ''' rolls. A strclass that is none of "Minor", "Medium" or "Major", the empty string included,
    ''' adds nothing.
    ''' </summary>
    Private Sub DoSpecialAbilityRanged(ByVal strclass As String)
        ' The starting value here is overwritten by each For statement, so i only acts as the pass
        ' counter inside whichever one block runs.
        Dim i As Integer = 1
        If strclass = "Minor" Then
            ' The loop runs one pass unless the reroll case lowers i. The Next step then adds 1
            ' and tests the counter against 1 again, which is how extra passes happen without
            ' another loop.
            For i = 1 To 1
                ' Int drops the fraction of Rnd() * 100 + 1, so the roll runs from 1 to 100, each
                ' value equally likely. For example, Rnd() = 0.004 gives 1.4, which is 1, and 0.996
                ' gives 100.6, which is 100.
                Select Case CInt(Int(Rnd() * 100 + 1))
                    ' A Bane result adds exactly one entry, taken from a second d100 roll in
                    ' DoSpecialAbilityRangedBane.
                    Case 1 To 12                           'Special Ability (Bane)
                        DoSpecialAbilityRangedBane()
                    Case 13 To 25
                        Lst_Booty.Items.Add("Distance")
                    Case 26 To 40
                        Lst_Booty.Items.Add("Flaming")
                    Case 41 To 55
                        Lst_Booty.Items.Add("Frost")
                    Case 56 To 60
                        Lst_Booty.Items.Add("Merciful")
                    Case 61 To 68
                        Lst_Booty.Items.Add("Returning")
                    Case 69 To 83
                        Lst_Booty.Items.Add("Shock")
                    Case 84 To 93
                        Lst_Booty.Items.Add("Seeking")
                    Case 94 To 99
                        Lst_Booty.Items.Add("Thundering")
                    Case 100
                        ' Lowering i by 2 gives two more passes. For example, a roll of 100 leaves
                        ' i at -1, Next raises it to 0 and runs a pass, then to 1 and runs
                        ' another, then to 2 and stops. So one reroll result yields two further
                        ' rolls in total, and each further 100 adds two more in the same way.
                        i = i - 2
                End Select
            Next
        End If
        If strclass = "Medium" Then
            ' Same reroll scheme as the Minor table, but the reroll band is 96 to 100, five faces
            ' out of 100, and the table adds the alignment and burst abilities.
            For i = 1 To 1
                Select Case CInt(Int(Rnd() * 100 + 1))
                    Case 1 To 8                           'Special Ability (Bane)
                        DoSpecialAbilityRangedBane()
                    Case 9 To 16
                        Lst_Booty.Items.Add("Distance")
                    Case 17 To 28
                        Lst_Booty.Items.Add("Flaming")
                    Case 29 To 40
                        Lst_Booty.Items.Add("Frost")
                    Case 41 To 42
                        Lst_Booty.Items.Add("Merciful")
                    Case 43 To 47
                        Lst_Booty.Items.Add("Returning")
                    Case 48 To 59
                        Lst_Booty.Items.Add("Shock")
                    Case 60 To 64
                        Lst_Booty.Items.Add("Seeking")
                    Case 65 To 68
                        Lst_Booty.Items.Add("Thundering")
                    Case 69 To 71
                        Lst_Booty.Items.Add("Anarchic")
                    Case 72 To 74
                        Lst_Booty.Items.Add("Axiomatic")
                    Case 75 To 79
                        Lst_Booty.Items.Add("Flaming Burst")
                    Case 80 To 82
                        Lst_Booty.Items.Add("Holy")
                    Case 83 To 87
                        Lst_Booty.Items.Add("Icy Burst")
                    Case 88 To 92
                        Lst_Booty.Items.Add("Shocking Burst")
                    Case 93 To 95
                        Lst_Booty.Items.Add("Unholy")
                    Case 96 To 100
                        ' Same counter trick as in the Minor table: each roll from 96 to 100 adds
                        ' two more passes to this loop.
                        i = i - 2
                End Select
            Next
        End If
        If strclass = "Major" Then
            ' Merciful has no band in this table. Speed and Brilliant Energy appear only here, and
            ' the reroll band widens to 91 to 100, one roll in ten.
            For i = 1 To 1
                Select Case CInt(Int(Rnd() * 100 + 1))
                    Case 1 To 4                           'Special Ability (Bane)
                        DoSpecialAbilityRangedBane()
                    Case 5 To 8
                        Lst_Booty.Items.Add("Distance")
                    Case 9 To 12
                        Lst_Booty.Items.Add("Flaming")
                    Case 13 To 16
                        Lst_Booty.Items.Add("Frost")
                    Case 17 To 21
                        Lst_Booty.Items.Add("Returning")
                    Case 22 To 25
                        Lst_Booty.Items.Add("Shock")
                    Case 26 To 27
                        Lst_Booty.Items.Add("Seeking")
                    Case 28 To 29
                        Lst_Booty.Items.Add("Thundering")
                    Case 30 To 34
                        Lst_Booty.Items.Add("Anarchic")
                    Case 35 To 39
                        Lst_Booty.Items.Add("Axiomatic")
                    Case 40 To 49
                        Lst_Booty.Items.Add("Flaming Burst")
                    Case 50 To 54
                        Lst_Booty.Items.Add("Holy")
                    Case 55 To 64
                        Lst_Booty.Items.Add("Icy Burst")
                    Case 65 To 74
                        Lst_Booty.Items.Add("Shocking Burst")
                    Case 75 To 79
                        Lst_Booty.Items.Add("Unholy")
                    Case 80 To 84
                        Lst_Booty.Items.Add("Speed")
                    Case 85 To 90
                        Lst_Booty.Items.Add("Brilliant Energy")
                    Case 91 To 100
                        ' Each roll from 91 to 100 adds two more passes, as traced in the Minor
                        ' table.
                        i = i - 2
                End Select
            Next
        End If
    End Sub
    ''' <summary>
    ''' Adds one Bane entry to Lst_Booty from a d100 chart. The roll runs from 1 to 100 as in
    ''' DoSpecialAbilityRanged. Its ranges and labels match
    ''' DoSpecialAbilityRangedBane entry for entry.
    ''' </summary>
    Private Sub DoSpecialAbilityMeleeBane()    'This should simulate the chart rolls
        ' The bands run without gaps from 1 to 100, so each call adds exactly one entry. For
        ' example, Rnd() = 0.395 gives 40.5, so 40, which is the single Aquatic Humaniods face.
        Select Case CInt(Int(Rnd() * 100 + 1))
            Case 1 To 5
                Lst_Booty.Items.Add("Bane (Aberrations)")
            Case 6 To 9
                Lst_Booty.Items.Add("Bane (Animals)")
            Case 10 To 16
                Lst_Booty.Items.Add("Bane (Constructs)")
            Case 17 To 22
                Lst_Booty.Items.Add("Bane (Dragons)")
            Case 23 To 27
                Lst_Booty.Items.Add("Bane (Elementals)")
            Case 28 To 32
                Lst_Booty.Items.Add("Bane (Fey)")
            Case 33 To 39
                Lst_Booty.Items.Add("Bane (Giants)")
            Case 40
                Lst_Booty.Items.Add("Bane (Aquatic Humaniods)")
            Case 41 To 42
                Lst_Booty.Items.Add("Bane (Dwarf)")
            Case 43 To 44
                Lst_Booty.Items.Add("Bane (Elf)")
            Case 45
                Lst_Booty.Items.Add("Bane (Gnoll)")
            Case 46
                Lst_Booty.Items.Add("Bane (Gnome)")
            Case 47 To 49
                Lst_Booty.Items.Add("Bane (Goblinoid)")
            Case 50
                Lst_Booty.Items.Add("Bane (Halfling)")
            Case 51 To 54
                Lst_Booty.Items.Add("Bane (Human)")
            Case 55 To 57
                Lst_Booty.Items.Add("Bane (Reptilian)")
            Case 58 To 60
                Lst_Booty.Items.Add("Bane (Orc)")
            Case 61 To 65
                Lst_Booty.Items.Add("Bane (Magical Beast)")
            Case 66 To 70
                Lst_Booty.Items.Add("Bane (Monsterous Humanoids)")
            Case 71 To 72
                Lst_Booty.Items.Add("Bane (Oozes)")
            Case 73
                Lst_Booty.Items.Add("Bane (Air Outsiders)")
            Case 74 To 76
                Lst_Booty.Items.Add("Bane (Chaotic Outsiders)")
            Case 77
                Lst_Booty.Items.Add("Bane (Earth Outsiders)")
            Case 78 To 80
                Lst_Booty.Items.Add("Bane (Evil Outsiders)")
            Case 81
                Lst_Booty.Items.Add("Bane (Fire Outsiders)")
            Case 82 To 84
                Lst_Booty.Items.Add("Bane (Good Outsiders)")
            Case 85 To 87
                Lst_Booty.Items.Add("Bane (Lawful Outiders)")
            Case 88
                Lst_Booty.Items.Add("Bane (Water Outsiders)")
            Case 89 To 90
                Lst_Booty.Items.Add("Bane (Plants)")
            Case 91 To 98
                Lst_Booty.Items.Add("Bane (Undead)")
            Case 99 To 100
                Lst_Booty.Items.Add("Bane (Vermin)")
        End Select

    End Sub
    ''' <summary>
    ''' Adds one Bane entry from a d100 roll; it is the chart DoSpecialAbilityRanged calls on a Bane
    ''' result. The bands cover 1 to 100 without gaps, so each call adds exactly one item.
    ''' </summary>
    Private Sub DoSpecialAbilityRangedBane()
        Select Case CInt(Int(Rnd() * 100 + 1))
            Case 1 To 5
                Lst_Booty.Items.Add("Bane (Aberrations)")
            Case 6 To 9
                Lst_Booty.Items.Add("Bane (Animals)")
            Case 10 To 16
                Lst_Booty.Items.Add("Bane (Constructs)")
            Case 17 To 22
                Lst_Booty.Items.Add("Bane (Dragons)")
            Case 23 To 27
                Lst_Booty.Items.Add("Bane (Elementals)")
            Case 28 To 32
                Lst_Booty.Items.Add("Bane (Fey)")
            Case 33 To 39
                Lst_Booty.Items.Add("Bane (Giants)")
            Case 40
                Lst_Booty.Items.Add("Bane (Aquatic Humaniods)")
            Case 41 To 42
                Lst_Booty.Items.Add("Bane (Dwarf)")
            Case 43 To 44
                Lst_Booty.Items.Add("Bane (Elf)")
            Case 45
                Lst_Booty.Items.Add("Bane (Gnoll)")
            Case 46
                Lst_Booty.Items.Add("Bane (Gnome)")
            Case 47 To 49
                Lst_Booty.Items.Add("Bane (Goblinoid)")
            Case 50
                Lst_Booty.Items.Add("Bane (Halfling)")
            Case 51 To 54
                Lst_Booty.Items.Add("Bane (Human)")
            Case 55 To 57
                Lst_Booty.Items.Add("Bane (Reptilian)")
            Case 58 To 60
                Lst_Booty.Items.Add("Bane (Orc)")
            Case 61 To 65
                Lst_Booty.Items.Add("Bane (Magical Beast)")
            Case 66 To 70
                Lst_Booty.Items.Add("Bane (Monsterous Humanoids)")
            Case 71 To 72
                Lst_Booty.Items.Add("Bane (Oozes)")
            Case 73
                Lst_Booty.Items.Add("Bane (Air Outsiders)")
            Case 74 To 76
                Lst_Booty.Items.Add("Bane (Chaotic Outsiders)")
            Case 77
                Lst_Booty.Items.Add("Bane (Earth Outsiders)")
            Case 78 To 80
                Lst_Booty.Items.Add("Bane (Evil Outsiders)")
            Case 81
                Lst_Booty.Items.Add("Bane (Fire Outsiders)")
            Case 82 To 84
                Lst_Booty.Items.Add("Bane (Good Outsiders)")
            Case 85 To 87
                Lst_Booty.Items.Add("Bane (Lawful Outiders)")
            Case 88
                Lst_Booty.Items.Add("Bane (Water Outsiders)")
            Case 89 To 90
                Lst_Booty.Items.Add("Bane (Plants)")
            Case 91 To 98
                Lst_Booty.Items.Add("Bane (Undead)")
            Case 99 To 100
                Lst_Booty.Items.Add("Bane (Vermin)")
        End Select

    End Sub
    ''' <summary>
    ''' Adds one common ranged weapon to Lst_Booty, with the bonus joined to the label by string
    ''' concatenation. Both parameters are declared without a type, so they are Object and intbonus
    ''' is turned into text by the &amp; operator; for example, 2 on a roll of 70 gives "Longbow
    ''' +2".
    ''' </summary>
    Private Sub DoCommonRangedWeapon(ByVal strclass, ByVal intbonus)
        Select Case CInt(Int(Rnd() * 100 + 1))
            Case 1 To 10
                ' A second roll picks the ammunition type, and the (50) in the label is the number
                ' of pieces.
                Select Case CInt(Int(Rnd() * 100 + 1))
                    ' Half of ammunition results are arrows, 30 in 100 are bolts and 20 in 100 are
                    ' sling bullets. Ammunition takes rolls 1 to 10 of the outer table, so each
                    ' kind comes up at one tenth of those odds overall.
                    Case 1 To 50
                        Lst_Booty.Items.Add("Arrows +" & intbonus & " (50)")
                    Case 51 To 80
                        Lst_Booty.Items.Add("Bolts +" & intbonus & " (50)")
                    Case 81 To 100
                        Lst_Booty.Items.Add("Sling Bullets +" & intbonus & " (50)")
                End Select
            Case 11 To 15
                Lst_Booty.Items.Add("Throwing Axe +" & intbonus)
            Case 16 To 25
                Lst_Booty.Items.Add("Heavy Crossbow +" & intbonus)
            Case 26 To 35
                Lst_Booty.Items.Add("Light Crossbow +" & intbonus)
            Case 36 To 39
                Lst_Booty.Items.Add("Dart +" & intbonus)
            Case 40 To 41
                Lst_Booty.Items.Add("Javelin +" & intbonus)
            Case 42 To 46
                Lst_Booty.Items.Add("Shortbow +" & intbonus)
            Case 47 To 51
                Lst_Booty.Items.Add("Composite Short Bow +" & intbonus)
            ' Rolls 47 to 61 split composite shortbows into three bands of five: no strength
            ' rating, +1 and +2. The rating is a separate list item added straight after the bow,
            ' so these cases add two entries; for example, roll 53 with bonus 1 gives "Composite
            ' Short Bow +1" then "(+1 Str Bonus)". Code that reads Lst_Booty has to pair such
            ' items by position.
            Case 52 To 56
                Lst_Booty.Items.Add("Composite Short Bow +" & intbonus)
                Lst_Booty.Items.Add("(+1 Str Bonus)")
            Case 57 To 61
                Lst_Booty.Items.Add("Composite Short Bow +" & intbonus)
                Lst_Booty.Items.Add("(+2 Str Bonus)")
            Case 62 To 65
                Lst_Booty.Items.Add("Sling +" & intbonus)

            Case 66 To 75
                Lst_Booty.Items.Add("Longbow +" & intbonus)
            Case 76 To 80
                ' Rolls 76 to 100 split composite longbows into five bands of five faces: no
                ' strength rating, then +1 through +4, each rating added as its own following list
                ' item as with the shortbows.
                Lst_Booty.Items.Add("Composite Longbow +" & intbonus)
            Case 81 To 85
                Lst_Booty.Items.Add("Composite Longbow +" & intbonus)
                Lst_Booty.Items.Add("(+1 Str Bonus)")
            Case 86 To 90
                Lst_Booty.Items.Add("Composite Longbow +" & intbonus)
                Lst_Booty.Items.Add("(+2 Str Bonus)")
            Case 91 To 95
                Lst_Booty.Items.Add("Composite Longbow +" & intbonus)
                Lst_Booty.Items.Add("(+3 Str Bonus)")
            Case 96 To 100
                Lst_Booty.Items.Add("Composite Longbow +" & intbonus)
                Lst_Booty.Items.Add("(+4 Str Bonus)")
        End Select
    End Sub
    ''' <summary>
    ''' Adds one melee weapon entry to Lst_Booty. The bonus sits in parentheses, as in "Dagger
    ''' (+1)", unlike the ranged labels.
    ''' </summary>
    Private Sub DoCommonMeleeWeapon(ByVal strclass, ByVal intbonus)
        ' The bands cover 1 to 100 without gaps, so each call adds exactly one entry. For example,
        ' Rnd() = 0.3 gives 31, which falls in 29 to 41, so with intbonus 2 the entry is
        ' "Longsword (+2)".
        Select Case CInt(Int(Rnd() * 100 + 1))
            Case 1 To 4
                Lst_Booty.Items.Add("Dagger (+" & intbonus & ")")
            Case 5 To 14
                Lst_Booty.Items.Add("Greataxe (+" & intbonus & ")")
            Case 15 To 28
                Lst_Booty.Items.Add("Greatsword (+" & intbonus & ")")

            Case 29 To 41
                Lst_Booty.Items.Add("Longsword (+" & intbonus & ")")
            Case 42 To 45
                Lst_Booty.Items.Add("Light Mace (+" & intbonus & ")")
            Case 46 To 50
                Lst_Booty.Items.Add("Heavy Mace (+" & intbonus & ")")
            Case 51 To 54
                Lst_Booty.Items.Add("Nunchaku (+" & intbonus & ")")
            Case 55 To 57
                Lst_Booty.Items.Add("Quarterstaff (+" & intbonus & ")")
            Case 58 To 61
                Lst_Booty.Items.Add("Rapier (+" & intbonus & ")")
            Case 62 To 66
                Lst_Booty.Items.Add("Scimitar (+" & intbonus & ")")
            Case 67 To 70
                Lst_Booty.Items.Add("Shortspear (+" & intbonus & ")")
            Case 71 To 74
                Lst_Booty.Items.Add("Siangham (+" & intbonus & ")")
            Case 75 To 84
                Lst_Booty.Items.Add("Bastard Sword (+" & intbonus & ")")
            Case 85 To 89
                Lst_Booty.Items.Add("Short Sword (+" & intbonus & ")")
            ' Rolls 90 to 100 cover eleven faces, so a Dwarven Waraxe comes up 11 times in 100,
            ' more often than any weapon except the Greatsword at 14 and the Longsword at 13.
            Case 90 To 100
                Lst_Booty.Items.Add("Dwarven Waraxe (+" & intbonus & ")")
        End Select
    End Sub
End Class
