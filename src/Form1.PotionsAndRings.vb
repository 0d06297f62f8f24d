Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Appends one potion for the hoard class: a "Potion:" header, the rolled item, then a "-----"
    ''' separator. Only the exact strings "Minor", "Medium" and "Major" select a table. Any other
    ''' value still writes the header and separator with nothing between them.
    ''' </summary>
    Private Sub DoPotions(ByVal strclass As String)
        ' The roll is taken before the checkbox test, so an unticked Potions box still uses up one
        ' Rnd value. DoRings tests first and does not. Changing either order shifts which numbers
        ' all later rolls receive.
        Dim intWhichPotion As Integer
        ' roll for which potion

        intWhichPotion = CInt(Int(Rnd() * 100)) + 1

        ' When the box is unticked the method returns before anything is added, so Lst_Booty gets
        ' neither the "Potion:" header nor the "-----" separator, only a spent roll.
        If Check_Potions.Checked = False Then
            ' intWhichPotion is a local, so the value rolled before this exit is dropped and no
            ' other method ever sees it.
            Exit Sub
        End If

        ' write a header for the potions
        Lst_Booty.Items.Add("Potion:")

        ' Each table splits 1 to 100 into consecutive ranges with no gap or overlap, and a range's
        ' width is its chance in percent. For example, Cure Light Wounds at 1 To 10 comes up 10
        ' times in 100. A gap would leave some rolls with no item between the header and
        ' separator. With an overlap, Select Case runs only the first matching Case, so the later
        ' range loses those numbers.
        If strclass = "Minor" Then
            ' intWhichPotion is set once above and never changed, so the header, the table and the
            ' Case all act on one roll. For example, Rnd() = 0.255 gives Int(25.5) + 1 = 26, which
            ' lands on the single-value Case 26 and adds Magic Stone.
            Select Case intWhichPotion
                ' Cure Light Wounds is the widest Minor entry at ten numbers, Cure Moderate Wounds
                ' at 63 To 67 is next with five, and every other entry here has one to three
                ' numbers.
                Case 1 To 10
                    Lst_Booty.Items.Add("Cure Light Wounds")
                ' Endure Elements starts at 11, one above the end of Cure Light Wounds, and each
                ' Case keeps this pattern: its low bound is one more than the previous high bound.
                Case 11 To 13
                    Lst_Booty.Items.Add("Endure Elements")
                Case 14 To 15
                    Lst_Booty.Items.Add("Hide from Animals")
                Case 16 To 17
                    Lst_Booty.Items.Add("Hide from Undead")
                Case 18 To 19
                    Lst_Booty.Items.Add("Jump")
                Case 20 To 22
                    Lst_Booty.Items.Add("Mage Armour")
                Case 23 To 25
                    Lst_Booty.Items.Add("Magic Fang")
                ' A single value as a Case matches only that roll, so Magic Stone, like each
                ' one-number entry in these tables, comes up 1 time in 100.
                Case 26
                    Lst_Booty.Items.Add("Magic Stone")
                Case 27 To 29
                    Lst_Booty.Items.Add("Magic Weapon")
                Case 30
                    Lst_Booty.Items.Add("Pass Without Trace")
                Case 31 To 32
                    Lst_Booty.Items.Add("Protection from (Alignment)")
                Case 33 To 34
                    Lst_Booty.Items.Add("Remove Fear")
                Case 35
                    Lst_Booty.Items.Add("Sanctuary")
                Case 36 To 38
                    Lst_Booty.Items.Add("Shield of Faith +2")
                Case 39
                    Lst_Booty.Items.Add("Shillelagh")
                ' From Bless Weapon at 40 to the end, this table lists exactly the same labels, in
                ' the same order, as numbers 1 To 50 of the Medium table, only with different
                ' widths.
                Case 40 To 41
                    Lst_Booty.Items.Add("Bless Weapon")
                Case 42 To 44
                    Lst_Booty.Items.Add("Enlarge Person")
                Case 45
                    Lst_Booty.Items.Add("Reduce Person")
                Case 46 To 47
                    Lst_Booty.Items.Add("Aid")
                Case 48 To 50
                    Lst_Booty.Items.Add("Barkskin +2")
                Case 51 To 53
                    Lst_Booty.Items.Add("Bear's Endurance")
                Case 54 To 56
                    Lst_Booty.Items.Add("Blur")
                Case 57 To 59
                    Lst_Booty.Items.Add("Bull's Strength")
                Case 60 To 62
                    Lst_Booty.Items.Add("Cat's Grace")
                ' The same potion has a different chance per class: Cure Moderate Wounds is 5 in
                ' 100 here, 8 in 100 at 20 To 27 under Medium and 5 in 100 again at 3 To 7 under
                ' Major.
                Case 63 To 67
                    Lst_Booty.Items.Add("Cure Moderate Wounds")
                Case 68
                    Lst_Booty.Items.Add("Darkness")
                Case 69 To 71
                    Lst_Booty.Items.Add("Darkvision")
                Case 72 To 74
                    Lst_Booty.Items.Add("Delay Poison")
                Case 75 To 76
                    Lst_Booty.Items.Add("Eagle's Splendor")
                Case 77 To 78
                    Lst_Booty.Items.Add("Fox's Cunning")
                Case 79 To 81
                    Lst_Booty.Items.Add("Invisiblity")
                Case 82 To 84
                    Lst_Booty.Items.Add("Lesser Restoration")
                Case 85 To 86
                    Lst_Booty.Items.Add("Levitate")
                Case 87
                    Lst_Booty.Items.Add("Misdirection")
                Case 88 To 89
                    Lst_Booty.Items.Add("Owl's Wisdom")
                Case 90 To 91
                    Lst_Booty.Items.Add("Prot from Arrows 10/magic")
                Case 92 To 93
                    Lst_Booty.Items.Add("Remove Paralysis")
                Case 94 To 96
                    Lst_Booty.Items.Add("Resist energy")
                Case 97
                    Lst_Booty.Items.Add("Shield of Faith")
                Case 98 To 99
                    Lst_Booty.Items.Add("Spider Climb")
                ' Case 100 is the top of the range, and with Case 1 To 10 at the bottom, every
                ' roll the formula can produce finds a Case in this table.
                Case 100
                    Lst_Booty.Items.Add("Undetectable Alignment")
            End Select
        End If

        ' The class checks are separate If blocks rather than ElseIf, but the three strings
        ' differ, so at most one table runs per call. This table's ranges start again at 1 and do
        ' not depend on the Minor table.
        If strclass = "Medium" Then
            ' The Medium table reads the same intWhichPotion the other tables would, so one roll
            ' names a different potion per class: 40 gives Bless Weapon under Minor, Misdirection
            ' here and Haste under Major.
            Select Case intWhichPotion
                ' Numbers 1 To 50 repeat the Minor list from Bless Weapon to Undetectable
                ' Alignment in order, so editing one of those labels means editing it in both
                ' tables to keep them alike.
                Case 1 To 2
                    Lst_Booty.Items.Add("Bless Weapon")
                Case 3 To 4
                    Lst_Booty.Items.Add("Enlarge Person")
                Case 5
                    Lst_Booty.Items.Add("Reduce Person")
                Case 6
                    Lst_Booty.Items.Add("Aid")
                Case 7
                    Lst_Booty.Items.Add("Barkskin +2")
                Case 8 To 10
                    Lst_Booty.Items.Add("Bear's Endurance")
                Case 11 To 13
                    Lst_Booty.Items.Add("Blur")
                Case 14 To 16
                    Lst_Booty.Items.Add("Bull's Strength")
                Case 17 To 19
                    Lst_Booty.Items.Add("Cat's Grace")
                ' Cure Moderate Wounds at 20 To 27 is the widest entry in this table, 8 in 100.
                Case 20 To 27
                    Lst_Booty.Items.Add("Cure Moderate Wounds")
                Case 28
                    Lst_Booty.Items.Add("Darkness")
                Case 29 To 30
                    Lst_Booty.Items.Add("Darkvision")
                Case 31
                    Lst_Booty.Items.Add("Delay Poison")
                Case 32 To 33
                    Lst_Booty.Items.Add("Eagle's Splendor")
                Case 34 To 35
                    Lst_Booty.Items.Add("Fox's Cunning")
                Case 36 To 37
                    Lst_Booty.Items.Add("Invisiblity")
                Case 38
                    Lst_Booty.Items.Add("Lesser Restoration")
                Case 39
                    Lst_Booty.Items.Add("Levitate")
                Case 40
                    Lst_Booty.Items.Add("Misdirection")
                Case 41 To 42
                    Lst_Booty.Items.Add("Owl's Wisdom")
                Case 43
                    Lst_Booty.Items.Add("Prot from Arrows 10/magic")
                Case 44
                    Lst_Booty.Items.Add("Remove Paralysis")
                Case 45 To 46
                    Lst_Booty.Items.Add("Resist energy")
                Case 47 To 48
                    Lst_Booty.Items.Add("Shield of Faith")
                Case 49
                    Lst_Booty.Items.Add("Spider Climb")
                Case 50
                    Lst_Booty.Items.Add("Undetectable Alignment")
                ' From 51 upward the labels are ones the Minor table never writes. Numbers 51 and
                ' 52 are single values, so Barkskin +3 and Shield of Faith +4 each come up 1 time
                ' in 100.
                Case 51
                    Lst_Booty.Items.Add("Barkskin +3")
                Case 52
                    Lst_Booty.Items.Add("Shield of Faith +4")
                Case 53 To 55
                    Lst_Booty.Items.Add("Resist Energy")
                ' Cure Serious Wounds takes 5 in 100 here and grows to 8 in 100 at 21 To 28 in the
                ' Major table.
                Case 56 To 60
                    Lst_Booty.Items.Add("Cure Serious Wounds")
                Case 61
                    Lst_Booty.Items.Add("Daylight")
                Case 62 To 64
                    Lst_Booty.Items.Add("Displacement")
                Case 65
                    Lst_Booty.Items.Add("Flame Arrow")
                Case 66 To 68
                    Lst_Booty.Items.Add("Fly")
                Case 69
                    Lst_Booty.Items.Add("Gaseous Form")
                Case 70 To 71
                    Lst_Booty.Items.Add("Greater Magic Fang +1")
                Case 72 To 73
                    Lst_Booty.Items.Add("Greater Magic Weapon +1")
                Case 74 To 75
                    Lst_Booty.Items.Add("Haste")
                Case 76 To 78
                    Lst_Booty.Items.Add("Heroism")
                Case 79 To 80
                    Lst_Booty.Items.Add("Keen Edge")
                Case 81
                    Lst_Booty.Items.Add("Magic Circle against (Alignment)")
                Case 82 To 83
                    Lst_Booty.Items.Add("Magic Vestment +1")
                Case 84 To 86
                    Lst_Booty.Items.Add("Neutralize Poison")
                Case 87 To 88
                    Lst_Booty.Items.Add("Nondetecion")
                Case 89 To 91
                    Lst_Booty.Items.Add("Protection From Energy")
                Case 92 To 93
                    Lst_Booty.Items.Add("Rage")
                Case 94
                    Lst_Booty.Items.Add("Remove Blindness/Deafness")
                Case 95
                    Lst_Booty.Items.Add("Remove Curse")
                Case 96
                    Lst_Booty.Items.Add("Remove Disease")
                Case 97
                    Lst_Booty.Items.Add("Tongues")
                Case 98 To 99
                    Lst_Booty.Items.Add("Water Breathing")
                ' A roll of 100 comes from any Rnd value of 0.99 or more, since Rnd() * 100 from
                ' 99.0 up to 99.99 all give Int 99 before the + 1.
                Case 100
                    Lst_Booty.Items.Add("Water Walk")
            End Select
        End If

        ' The bonus items sit at the top of this table and get rarer as they climb. Greater Magic
        ' Fang +2 covers 70 To 73 (4 in 100), while each +5 item has a single number (1 in 100).
        If strclass = "Major" Then
            ' Major opens with small-width entries whose labels also appear in the Medium table,
            ' such as Blur and Darkvision, before moving to its own bonus items from 62 on. Like
            ' the other two, it covers exactly 1 To 100.
            Select Case intWhichPotion
                Case 1 To 2
                    Lst_Booty.Items.Add("Blur")
                ' Cure Moderate Wounds is five numbers here, matching the Minor table's width for
                ' it.
                Case 3 To 7
                    Lst_Booty.Items.Add("Cure Moderate Wounds")
                Case 8 To 9
                    Lst_Booty.Items.Add("Darkvision")
                Case 10 To 11
                    Lst_Booty.Items.Add("Invisibility")
                Case 12
                    Lst_Booty.Items.Add("Lesser Restoration")
                Case 13
                    Lst_Booty.Items.Add("Remove Paralysis")
                Case 14
                    Lst_Booty.Items.Add("Shield of Faith")
                Case 15
                    Lst_Booty.Items.Add("Undetectable Alignment")
                Case 16
                    Lst_Booty.Items.Add("Barkskin +3")
                Case 17 To 18
                    Lst_Booty.Items.Add("Shield of Faith +4")
                ' Resist Energy carries its number in the label, (20) here and (30) at 66 To 68,
                ' so the two entries show up as separate lines in the list.
                Case 19 To 20
                    Lst_Booty.Items.Add("Resist Energy (20)")
                ' Cure Serious Wounds at 21 To 28 is the widest Major entry at 8 in 100, twice the
                ' 4 in 100 of the widest bonus items.
                Case 21 To 28
                    Lst_Booty.Items.Add("Cure Serious Wounds")
                Case 29
                    Lst_Booty.Items.Add("Daylight")
                Case 30 To 32
                    Lst_Booty.Items.Add("Displacement")
                Case 33
                    Lst_Booty.Items.Add("Flame Arrow")
                ' Fly takes five numbers here against three (66 To 68) in the Medium table.
                Case 34 To 38
                    Lst_Booty.Items.Add("Fly")
                Case 39
                    Lst_Booty.Items.Add("Gaseous Form")
                Case 40 To 41
                    Lst_Booty.Items.Add("Haste")
                Case 42 To 44
                    Lst_Booty.Items.Add("Heroism")
                Case 45 To 46
                    Lst_Booty.Items.Add("Keen Edge")
                Case 47
                    Lst_Booty.Items.Add("Magic Circle against (Alignment)")
                Case 48 To 50
                    Lst_Booty.Items.Add("Neutralize Poison")
                Case 51 To 52
                    Lst_Booty.Items.Add("Nondetecion")
                Case 53 To 54
                    Lst_Booty.Items.Add("Protection From Energy")
                Case 55
                    Lst_Booty.Items.Add("Rage")
                Case 56
                    Lst_Booty.Items.Add("Remove Blindness/Deafness")
                Case 57
                    Lst_Booty.Items.Add("Remove Curse")
                Case 58
                    Lst_Booty.Items.Add("Remove Disease")
                Case 59
                    Lst_Booty.Items.Add("Tongues")
                Case 60
                    Lst_Booty.Items.Add("Water Breathing")
                Case 61
                    Lst_Booty.Items.Add("Water Walk")
                ' From Barkskin +4 at 62 onward, every label is one that neither the Minor nor the
                ' Medium potion table writes.
                Case 62 To 63
                    Lst_Booty.Items.Add("Barkskin +4")
                Case 64
                    Lst_Booty.Items.Add("Shield of Faith +5")
                Case 65
                    Lst_Booty.Items.Add("Good Hope")
                Case 66 To 68
                    Lst_Booty.Items.Add("Resist Energy (30)")
                Case 69
                    Lst_Booty.Items.Add("Barkskin +5")
                Case 70 To 73
                    Lst_Booty.Items.Add("Greater Magic Fang +2")
                Case 74 To 77
                    Lst_Booty.Items.Add("Greater Magic Weapon +2")
                Case 78 To 81
                    Lst_Booty.Items.Add("Magic Vestment +2")
                Case 82
                    Lst_Booty.Items.Add("Protection from Arrows 15/magic")
                ' The +3 tier gives three numbers to each item (83 To 91, 9 in 100 together), the
                ' +4 tier two each (92 To 97, 6 in 100) and the +5 tier one each (98 To 100, 3 in
                ' 100).
                Case 83 To 85
                    Lst_Booty.Items.Add("Greater Magic Fang +3")
                Case 86 To 88
                    Lst_Booty.Items.Add("Greater Magic Weapon +3")
                Case 89 To 91
                    Lst_Booty.Items.Add("Magical Vestment +3")
                Case 92 To 93
                    Lst_Booty.Items.Add("Greater Magic Fang +4")
                Case 94 To 95
                    Lst_Booty.Items.Add("Greater Magic Weapon +4")
                Case 96 To 97
                    Lst_Booty.Items.Add("Magical Vestment +4")
                Case 98
                    Lst_Booty.Items.Add("Greater Magic Fang +5")
                Case 99
                    Lst_Booty.Items.Add("Greater Magic Weapon +5")
                Case 100
                    Lst_Booty.Items.Add("Magic Vestment +5")
            End Select
        End If
        ' The separator is written on every call that gets past the checkbox, even when no table
        ' matched, so each category block always ends with "-----".
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Same shape as DoPotions but with ring tables: a "Magic Ring:" header, one ring, then a
    ''' separator. Output goes to the same list as the potions.
    ''' </summary>
    Private Sub DoRings(ByVal strclass As String)
        ' Unlike DoPotions, the checkbox is tested before rolling, so an unticked Rings box leaves
        ' the Rnd sequence untouched.
        Dim intWhichRing As Integer
        ' roll for which ring
        If Check_Rings.Checked = False Then
            ' Leaving before the header means an unticked Rings box adds nothing at all to
            ' Lst_Booty, not even the "-----" separator.
            Exit Sub
        End If

        ' Rnd returns a value from 0 up to but not including 1, so the roll is always 1 to 100. A
        ' Rnd of 0.0 gives 1, and 0.9999 gives Int(99.99) + 1 = 100.
        intWhichRing = CInt(Int(Rnd() * 100)) + 1

        ' write a header for the rings
        Lst_Booty.Items.Add("Magic Ring:")

        ' Protection +1 is the widest entry here at 1 To 18, so it comes up 18 times in 100. Water
        ' Walking at 99 To 100 comes up 2 times in 100.
        If strclass = "Minor" Then
            ' One roll serves whichever table matches. For example, Rnd() = 0.885 gives Int(88.5)
            ' + 1 = 89, which is Ram under Minor (86 To 90), Evasion under Medium and Three Wishes
            ' under Major.
            Select Case intWhichRing
                Case 1 To 18
                    Lst_Booty.Items.Add("Protection +1")
                ' Feather Falling and Counterspells take ten numbers each, and Sustenance,
                ' Climbing, Jumping and Swimming take eight each across 29 To 60.
                Case 19 To 28
                    Lst_Booty.Items.Add("Feather Falling")
                Case 29 To 36
                    Lst_Booty.Items.Add("Sustenance")
                Case 37 To 44
                    Lst_Booty.Items.Add("Climbing")
                Case 45 To 52
                    Lst_Booty.Items.Add("Jumping")
                Case 53 To 60
                    Lst_Booty.Items.Add("Swimming")
                Case 61 To 70
                    Lst_Booty.Items.Add("Counterspells")
                Case 71 To 75
                    Lst_Booty.Items.Add("Mind Shielding")
                Case 76 To 80
                    Lst_Booty.Items.Add("Protection +2")
                Case 81 To 85
                    Lst_Booty.Items.Add("Force Shield")
                Case 86 To 90
                    Lst_Booty.Items.Add("Ram")
                ' The last four entries shrink to three and two numbers, so Animal Friendship and
                ' Energy Resistance are 3 in 100, and Chameleon Power and Water Walking are 2 in
                ' 100.
                Case 91 To 93
                    Lst_Booty.Items.Add("Animal Friendship")
                Case 94 To 96
                    Lst_Booty.Items.Add("Energy Resistance")
                Case 97 To 98
                    Lst_Booty.Items.Add("Chameleon Power")
                Case 99 To 100
                    Lst_Booty.Items.Add("Water Walking")
            End Select
        End If
        ' The Medium ring table also covers 1 To 100 with no gap. It opens with labels from the
        ' upper half of the Minor table at new widths: Protection +2 goes from 5 in 100 (76 To 80)
        ' to 10 in 100 (9 To 18), the widest entry here.
        If strclass = "Medium" Then
            Select Case intWhichRing
                Case 1 To 5
                    Lst_Booty.Items.Add("Counterspells")
                Case 6 To 8
                    Lst_Booty.Items.Add("Mind Shielding")
                Case 9 To 18
                    Lst_Booty.Items.Add("Protection +2")
                Case 19 To 23
                    Lst_Booty.Items.Add("Force Shield")
                Case 24 To 28
                    Lst_Booty.Items.Add("Ram")
                ' The three Improved entries from 29 To 46 take six numbers each, 18 in 100
                ' together.
                Case 29 To 34
                    Lst_Booty.Items.Add("Improved Climbing")
                Case 35 To 40
                    Lst_Booty.Items.Add("Improved Jumping")
                Case 41 To 46
                    Lst_Booty.Items.Add("Improved Swimming")
                Case 47 To 51
                    Lst_Booty.Items.Add("Improved Animal Friendship")
                Case 52 To 56
                    Lst_Booty.Items.Add("Minor Energy Resistance")
                Case 57 To 61
                    Lst_Booty.Items.Add("Chameleon Power")
                ' Water Walking is 5 in 100 here against 2 in 100 in the Minor table, so the same
                ' label's chance depends on which class string was passed.
                Case 62 To 66
                    Lst_Booty.Items.Add("Water Walking")
                Case 67 To 71
                    Lst_Booty.Items.Add("Protection +3")
                Case 72 To 76
                    Lst_Booty.Items.Add("Minor Spell Storing")
                Case 77 To 81
                    Lst_Booty.Items.Add("Invisibility")
                Case 82 To 85
                    Lst_Booty.Items.Add("Wizardry (I)")
                Case 86 To 90
                    Lst_Booty.Items.Add("Evasion")
                Case 91 To 93
                    Lst_Booty.Items.Add("XRay Vision")
                Case 94 To 97
                    Lst_Booty.Items.Add("Blinking")
                ' Major Energy Resistance is 3 in 100 here and grows to 7 in 100 at 33 To 39 in
                ' the Major table.
                Case 98 To 100
                    Lst_Booty.Items.Add("Major Energy Resistance")
            End Select
        End If

        ' Three Wishes holds only 89, so it comes up 1 time in 100. Widening any neighbouring
        ' range means shrinking another so the table still totals exactly 100 numbers.
        If strclass = "Major" Then
            ' The Major table starts with the Medium table's entries from Minor Energy Resistance
            ' to Major Energy Resistance in the same order, leaving out Chameleon Power and Water
            ' Walking, before its own rings from 40.
            Select Case intWhichRing
                Case 1 To 2
                    Lst_Booty.Items.Add("Minor Energy Resistance")
                Case 3 To 7
                    Lst_Booty.Items.Add("Protection +3")
                Case 8 To 10
                    Lst_Booty.Items.Add("Minor Spell Storing")
                Case 11 To 15
                    Lst_Booty.Items.Add("Invisibility")
                Case 16 To 19
                    Lst_Booty.Items.Add("Wizardry (I)")
                Case 20 To 25
                    Lst_Booty.Items.Add("Evasion")
                Case 26 To 28
                    Lst_Booty.Items.Add("XRay Vision")
                Case 29 To 32
                    Lst_Booty.Items.Add("Blinking")
                Case 33 To 39
                    Lst_Booty.Items.Add("Major Energy Resistance")
                ' Protection +4 at 40 To 49 is the widest Major ring, 10 in 100.
                Case 40 To 49
                    Lst_Booty.Items.Add("Protection +4 ")
                ' Wizardry comes in four grades here: (I) at 16 To 19 with four numbers, (II) at
                ' 50 To 55 with six, (III) at 80 To 83 with four and (IV) at 93 To 94 with two.
                Case 50 To 55
                    Lst_Booty.Items.Add("Wizardry (II)")
                Case 56 To 60
                    Lst_Booty.Items.Add("Freedom of Movement")
                Case 61 To 63
                    Lst_Booty.Items.Add("Greater Energy Resistance")
                Case 64 To 65
                    Lst_Booty.Items.Add("Friend Shield (Pair)")
                Case 66 To 70
                    Lst_Booty.Items.Add("Protection +5")
                Case 71 To 74
                    Lst_Booty.Items.Add("Shooting Stars")
                Case 75 To 79
                    Lst_Booty.Items.Add("Spell Storing")
                Case 80 To 83
                    Lst_Booty.Items.Add("Wizardry (III)")
                Case 84 To 86
                    Lst_Booty.Items.Add("Telekinesis")
                Case 87 To 88
                    Lst_Booty.Items.Add("Regeneration")
                Case 89
                    Lst_Booty.Items.Add("Three Wishes")
                Case 90 To 92
                    Lst_Booty.Items.Add("Spell Turning")
                Case 93 To 94
                    Lst_Booty.Items.Add("Wizardry (IV)")
                Case 95
                    Lst_Booty.Items.Add("Djinni Calling")
                Case 96
                    ' The four Elemental Command rings sit on 96 To 99, one number each, so some
                    ' Elemental Command ring comes up 4 times in 100 and each element 1 time in
                    ' 100.
                    Lst_Booty.Items.Add("Elemental Command (Air)")
                Case 97
                    Lst_Booty.Items.Add("Elemental Command (Earth)")
                Case 98
                    Lst_Booty.Items.Add("Elemental Command (Fire)")
                Case 99
                    Lst_Booty.Items.Add("Elemental Command (Water)")
                ' Major Spell Storing holds only 100, which needs a Rnd value of 0.99 or more.
                Case 100
                    Lst_Booty.Items.Add("Major Spell Storing")
            End Select
        End If
        ' As with potions, the separator closes the ring block whether or not a table matched.
        Lst_Booty.Items.Add("-----")
    End Sub

End Class
