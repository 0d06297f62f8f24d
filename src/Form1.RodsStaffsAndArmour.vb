' Rolls percentile dice to pick rods, staffs, shields and armours, and writes each result as text
' lines in the form's Lst_Booty list box. Each method draws its own roll from 1 to 100 with Rnd.
' It maps that roll through a fixed table chosen by the tier string "Minor", "Medium" or "Major",
' or, for the random shield and armour, to a base item shown with the given enhancement bonus.
' Rods and staffs are gated by their check boxes and frame their entry with a heading line and a
' "-----" separator. DoRandomShield, DoRandomArmour, DoSpecificShield and DoSpecificArmour add at
' most one line and no separator. DoSpecialAbility splits its roll evenly between shields and
' armours, then calls the ability method for that kind before the base item line is added.
Option Strict Off
Option Explicit On 
Partial Public Class Form1
	Inherits System.Windows.Forms.Form

	'Subprocedure for Rods Item
    Private Sub DoRods(ByVal strclass As String)
        ' An unchecked Check_Rods ends the method before any roll is drawn, so nothing at all is
        ' added to Lst_Booty, not even the heading or separator.
        If Me.Check_Rods.Checked = False Then Exit Sub
        Dim introds As Integer
        ' Int drops the fraction, so the roll is a whole number from 1 to 100, each equally likely.
        ' For example, 0.4567 * 100 + 1 = 46.67 gives 46.
        introds = Int(Rnd() * 100 + 1)
        ' The heading goes in as its own list item, and the rod name chosen below becomes a
        ' separate item after it rather than being joined to this text, so a Medium or Major rod
        ' takes three lines in the list.
        Me.Lst_Booty.Items.Add("Rod of ")
        If strclass = "Minor" Then
            
        End If
        If strclass = "Medium" Then
            ' Select Case runs only the first clause that matches, so each Case Is < n covers the
            ' values from the previous bound up to n minus 1, and the bounds must stay in rising
            ' order or later rows could never be reached. For example, a roll of 50 fails every
            ' test up to < 43 and lands on < 54, giving Cancellation, whose band is 43 to 53,
            ' eleven values.
            Select Case introds
                Case Is < 8
                    Me.Lst_Booty.Items.Add("Metamagic, Enlarge, lesser ")
                Case Is < 15
                    Me.Lst_Booty.Items.Add("Metamagic, Extend, lesser")
                Case Is < 22
                    Me.Lst_Booty.Items.Add("Metamagic, Silent, lesser")
                Case Is < 29
                    Me.Lst_Booty.Items.Add("Immovable")
                Case Is < 36
                    Me.Lst_Booty.Items.Add("Metamagic, Empower, lesser ")
                Case Is < 43
                    Me.Lst_Booty.Items.Add("Metal and mineral detection ")
                Case Is < 54
                    Me.Lst_Booty.Items.Add("Cancellation")
                Case Is < 58
                    Me.Lst_Booty.Items.Add("Metamagic, Enlarge ")
                Case Is < 62
                    Me.Lst_Booty.Items.Add("Metamagic, Extend")
                Case Is < 66
                    Me.Lst_Booty.Items.Add("Metamagic, Silent")
                Case Is < 72
                    Me.Lst_Booty.Items.Add("Wonder")
                Case Is < 80
                    Me.Lst_Booty.Items.Add("Python")
                Case Is < 84
                    Me.Lst_Booty.Items.Add("Metamagic, Maximize, lesser ")
                Case Is < 90
                    Me.Lst_Booty.Items.Add("Flame extinguishing")
                Case Is < 98
                    Me.Lst_Booty.Items.Add("Viper")
                Case Is < 100
                    Me.Lst_Booty.Items.Add("Metamagic, Empower")
                ' Only a roll of exactly 100 gets past the < 100 clause, so this row has a 1 in
                ' 100 chance.
                Case 100
                    Me.Lst_Booty.Items.Add("Metamagic, Quicken, lesser ")
            End Select
        End If
        If strclass = "Major" Then
            ' The same first-match rule applies, with narrower bands: < 5 covers 1 to 4 and < 7
            ' covers only 5 and 6, so a roll of 6 gives the plain Enlarge rod.
            Select Case introds
                Case Is < 5
                    Me.Lst_Booty.Items.Add("Cancellation")
                Case Is < 7
                    Me.Lst_Booty.Items.Add("Metamagic, Enlarge ")
                Case Is < 9
                    Me.Lst_Booty.Items.Add("Metamagic, Extend")
                Case Is < 11
                    Me.Lst_Booty.Items.Add("Metamagic, Silent")
                Case Is < 15
                    Me.Lst_Booty.Items.Add("Wonder")
                Case Is < 19
                    Me.Lst_Booty.Items.Add("Python")
                Case Is < 22
                    Me.Lst_Booty.Items.Add("Flame extinguishing")
                Case Is < 26
                    Me.Lst_Booty.Items.Add("Viper")
                Case Is < 31
                    Me.Lst_Booty.Items.Add("Enemy detection")
                Case Is < 37
                    Me.Lst_Booty.Items.Add("Metamagic, Enlarge, greater ")
                Case Is < 43
                    Me.Lst_Booty.Items.Add("Metamagic, Extend, greater")
                Case Is < 49
                    Me.Lst_Booty.Items.Add("Metamagic, Silent, greater")
                Case Is < 54
                    Me.Lst_Booty.Items.Add("Splendor")
                Case Is < 59
                    Me.Lst_Booty.Items.Add("Withering")
                Case Is < 65
                    Me.Lst_Booty.Items.Add("Metamagic, Empower")
                Case Is < 70
                    Me.Lst_Booty.Items.Add("Thunder and lightning")
                Case Is < 74
                    Me.Lst_Booty.Items.Add("Metamagic, Quicken, lesser ")
                Case Is < 78
                    Me.Lst_Booty.Items.Add("Negation")
                Case Is < 81
                    Me.Lst_Booty.Items.Add("Absorption")
                Case Is < 85
                    Me.Lst_Booty.Items.Add("Flailing")
                Case Is < 87
                    Me.Lst_Booty.Items.Add("Metamagic, Maximize")
                Case Is < 89
                    Me.Lst_Booty.Items.Add("Rulership")
                Case Is < 91
                    Me.Lst_Booty.Items.Add("Security")
                Case Is < 93
                    Me.Lst_Booty.Items.Add("Lordly might")
                Case Is < 95
                    Me.Lst_Booty.Items.Add("Metamagic, Empower, greater ")
                Case Is < 97
                    Me.Lst_Booty.Items.Add("Metamagic, Quicken")
                Case Is < 99
                    Me.Lst_Booty.Items.Add("Alertness")
                Case Is < 100
                    Me.Lst_Booty.Items.Add("Metamagic, Maximize, greater")
                Case 100
                    Me.Lst_Booty.Items.Add("Metamagic, Quicken, greater")
            End Select
        End If
        ' The separator is added on every run that passes the check box test, whatever the tier,
        ' marking where this rod's lines end in the list.
        Me.Lst_Booty.Items.Add("-----")
    End Sub
    'Subprocedure for Staff Item
    Private Sub DoStaffs(ByVal strclass As String)
        ' An unchecked Check_Staff skips everything, including the heading, the roll and the
        ' separator.
        If Me.Check_Staff.Checked = False Then Exit Sub
        ' The staff name chosen below is added as a separate list item, not appended to this
        ' heading.
        Me.Lst_Booty.Items.Add("Staff of")
        Dim intstaff As Integer
        ' Same d% as the rod roll: the value runs 1 to 100.
        intstaff = Int(Rnd() * 100 + 1)
        If strclass = "Minor" Then
        End If
        If strclass = "Medium" Then
            ' The bands again run by first match: < 16 gives Charming for 1 to 15, Healing covers
            ' 41 to 60, twenty values, and Frost covers 91 to 95. Any roll from 96 to 100 gives
            ' Defense through one of the last five clauses.
            Select Case intstaff
                Case Is < 16
                    Me.Lst_Booty.Items.Add("Charming")
                Case Is < 31
                    Me.Lst_Booty.Items.Add("Fire")
                Case Is < 41
                    Me.Lst_Booty.Items.Add("Swarming insects ")
                Case Is < 61
                    Me.Lst_Booty.Items.Add("Healing")
                Case Is < 76
                    Me.Lst_Booty.Items.Add("Size alteration  ")
                Case Is < 91
                    Me.Lst_Booty.Items.Add("Illumination ")
                Case Is < 96
                    Me.Lst_Booty.Items.Add("Frost")
                Case Is < 97
                    Me.Lst_Booty.Items.Add("Defense")
                Case Is < 98
                    Me.Lst_Booty.Items.Add("Defense")
                Case Is < 99
                    Me.Lst_Booty.Items.Add("Defense")
                Case Is < 100
                    Me.Lst_Booty.Items.Add("Defense")
                Case 100
                    Me.Lst_Booty.Items.Add("Defense")
            End Select
        End If
        If strclass = "Major" Then
            ' With the Major tier, < 10 covers 4 to 9 for Fire and < 12 covers only 10 and 11 for
            ' Swarming insects. Rolls of 98, 99 and 100 each give Power.
            Select Case intstaff
                Case Is < 4
                    Me.Lst_Booty.Items.Add("Charming ")
                Case Is < 10
                    Me.Lst_Booty.Items.Add("Fire")
                Case Is < 12
                    Me.Lst_Booty.Items.Add("Swarming insects ")
                Case Is < 18
                    Me.Lst_Booty.Items.Add("Healing")
                Case Is < 20
                    Me.Lst_Booty.Items.Add("Size alteration ")
                Case Is < 25
                    Me.Lst_Booty.Items.Add("Illumination ")
                Case Is < 32
                    Me.Lst_Booty.Items.Add("Frost")
                Case Is < 39
                    Me.Lst_Booty.Items.Add("Defense")
                Case Is < 44
                    Me.Lst_Booty.Items.Add("Abjuration")
                Case Is < 49
                    Me.Lst_Booty.Items.Add("Conjuration")
                Case Is < 54
                    Me.Lst_Booty.Items.Add("Enchantment ")
                Case Is < 59
                    Me.Lst_Booty.Items.Add("Evocation ")
                Case Is < 64
                    Me.Lst_Booty.Items.Add("Illusion")
                Case Is < 69
                    Me.Lst_Booty.Items.Add("Necromancy ")
                Case Is < 74
                    Me.Lst_Booty.Items.Add("Transmutation ")
                Case Is < 78
                    Me.Lst_Booty.Items.Add("Divination ")
                Case Is < 83
                    Me.Lst_Booty.Items.Add("Earth and stone ")
                Case Is < 88
                    Me.Lst_Booty.Items.Add("Woodlands ")
                Case Is < 93
                    Me.Lst_Booty.Items.Add("Life")
                Case Is < 98
                    Me.Lst_Booty.Items.Add("Passage")
                Case Is < 99
                    Me.Lst_Booty.Items.Add("Power")
                Case Is < 100
                    Me.Lst_Booty.Items.Add("Power")
                Case 100
                    Me.Lst_Booty.Items.Add("Power")
            End Select
        End If
        ' The closing separator is added on every checked run, so the next item's lines start
        ' after it.
        Me.Lst_Booty.Items.Add("-----")
    End Sub
    'Subprocedure for a Random Shield
    Private Sub DoRandomShield(ByVal intbonus As Integer)
        Dim intrshield As Integer
        ' Int returns a Single; storing it in an Integer relies on Option Strict Off, which
        ' permits this narrowing conversion.
        intrshield = Int(Rnd() * 100 + 1)
        ' The ranges are inclusive, don't overlap and together cover 1 to 100, so exactly one of
        ' these independent If tests matches and one line is added even without ElseIf. Heavy
        ' Steel Shield covers 31 to 95, 65 of the 100 values. With intbonus 2 and a roll of 97 the
        ' line reads Tower Shield +2, because & turns the integer into text.
        If intrshield >= 1 And intrshield <= 10 Then
            Me.Lst_Booty.Items.Add("Buckler +" & intbonus)
        End If
        If intrshield >= 11 And intrshield <= 15 Then
            Me.Lst_Booty.Items.Add("Light Wooden Shield +" & intbonus)
        End If
        If intrshield >= 16 And intrshield <= 20 Then
            Me.Lst_Booty.Items.Add("Light Steel Shield +" & intbonus)
        End If
        If intrshield >= 21 And intrshield <= 30 Then
            Me.Lst_Booty.Items.Add("Heavy Wooden Shield +" & intbonus)
        End If
        If intrshield >= 31 And intrshield <= 95 Then
            Me.Lst_Booty.Items.Add("Heavy Steel Shield +" & intbonus)
        End If
        If intrshield >= 96 And intrshield <= 100 Then
            Me.Lst_Booty.Items.Add("Tower Shield +" & intbonus)
        End If
    End Sub
    'Subprocedure for a Random Armour
    Private Sub DoRandomArmour(ByVal intbonus As Integer)
        ' Picks the base armour for an enhanced armour. Like DoRandomShield, it adds one line with
        ' the bonus and no separator.
        Dim intrarmour As Integer
        ' The roll is drawn afresh here, independent of the roll DoSpecialAbility used to choose
        ' armour over a shield.
        intrarmour = Int(Rnd() * 100 + 1)
        ' Single-value rows such as 1, 2 and 43 to 60 each cover one number.
        If intrarmour = 1 Then
            Me.Lst_Booty.Items.Add("Padded Armour +" & intbonus)
        End If
        If intrarmour = 2 Then
            Me.Lst_Booty.Items.Add("Leather Armour +" & intbonus)
        End If
        ' The bands are inclusive and disjoint and cover 1 to 100 once, so one line always
        ' results. Full Plate takes 61 to 100, forty values, while a roll of 44 gives Chain Mail
        ' followed by the bonus, for example Chain Mail +1.
        If intrarmour >= 3 And intrarmour <= 17 Then
            Me.Lst_Booty.Items.Add("Studded Leather Armour +" & intbonus)
        End If
        If intrarmour >= 18 And intrarmour <= 32 Then
            Me.Lst_Booty.Items.Add("Chain Shirt +" & intbonus)
        End If
        If intrarmour >= 33 And intrarmour <= 42 Then
            Me.Lst_Booty.Items.Add("Hide Armour +" & intbonus)
        End If
        If intrarmour = 43 Then
            Me.Lst_Booty.Items.Add("Scale Mail +" & intbonus)
        End If
        If intrarmour = 44 Then
            Me.Lst_Booty.Items.Add("Chain Mail +" & intbonus)
        End If
        If intrarmour >= 45 And intrarmour <= 57 Then
            Me.Lst_Booty.Items.Add("Breastplate +" & intbonus)
        End If
        If intrarmour = 58 Then
            Me.Lst_Booty.Items.Add("Splint Mail +" & intbonus)
        End If
        If intrarmour = 59 Then
            Me.Lst_Booty.Items.Add("Banded Mail +" & intbonus)
        End If
        If intrarmour = 60 Then
            Me.Lst_Booty.Items.Add("Half Plate +" & intbonus)
        End If
        If intrarmour >= 61 And intrarmour <= 100 Then
            Me.Lst_Booty.Items.Add("Full Plate +" & intbonus)
        End If
    End Sub
    'Subprocedure for a Specific Shield
    Private Sub DoSpecificShield(ByVal strclass As String)
        Dim intsshield As Integer
        ' One roll serves whichever tier matches. The tier must equal Minor, Medium or Major
        ' exactly; any other string leaves the roll unused and adds nothing to the list.
        intsshield = Int(Rnd() * 100 + 1)
        ' The Minor bands are 1-30, 31-80, 81-95 and 96-100, so a roll of 85 gives Mithral Heavy
        ' Shield and a roll of 96 gives Casters Shield.
        If strclass = "Minor" Then
            If intsshield >= 1 And intsshield <= 30 Then
                Me.Lst_Booty.Items.Add("Darkwood Buckler")
            End If
            If intsshield >= 31 And intsshield <= 80 Then
                Me.Lst_Booty.Items.Add("Darkwood Shield")
            End If
            If intsshield >= 81 And intsshield <= 95 Then
                Me.Lst_Booty.Items.Add("Mithral Heavy Shield")
            End If
            If intsshield >= 96 And intsshield <= 100 Then
                Me.Lst_Booty.Items.Add("Casters Shield")
            End If
        End If
        ' The Medium bands split 1 to 100 into seven inclusive ranges; the last three take five
        ' values each, so Spined, Lion's and Winged Shield each come up on 5 rolls in 100.
        If strclass = "Medium" Then
            If intsshield >= 1 And intsshield <= 20 Then
                Me.Lst_Booty.Items.Add("Darkwood Buckler")
            End If
            If intsshield >= 21 And intsshield <= 45 Then
                Me.Lst_Booty.Items.Add("Darkwood Shield")
            End If
            If intsshield >= 46 And intsshield <= 70 Then
                Me.Lst_Booty.Items.Add("Mithral Heavy Shield")
            End If
            If intsshield >= 71 And intsshield <= 85 Then
                Me.Lst_Booty.Items.Add("Casters Shield")
            End If
            If intsshield >= 86 And intsshield <= 90 Then
                Me.Lst_Booty.Items.Add("Spined Shield")
            End If
            If intsshield >= 91 And intsshield <= 95 Then
                Me.Lst_Booty.Items.Add("Lion's Shield")
            End If
            If intsshield >= 96 And intsshield <= 100 Then
                Me.Lst_Booty.Items.Add("Winged Shield")
            End If
        End If
        ' In the Major table Winged Shield covers 61 to 90, thirty values, the widest band, and
        ' Absorbing Shield covers the last ten.
        If strclass = "Major" Then
            If intsshield >= 1 And intsshield <= 20 Then
                Me.Lst_Booty.Items.Add("Casters Shield")
            End If
            If intsshield >= 21 And intsshield <= 40 Then
                Me.Lst_Booty.Items.Add("Spined Shield")
            End If
            If intsshield >= 41 And intsshield <= 60 Then
                Me.Lst_Booty.Items.Add("Lion's Shield")
            End If
            If intsshield >= 61 And intsshield <= 90 Then
                Me.Lst_Booty.Items.Add("Winged Shield")
            End If
            If intsshield >= 91 And intsshield <= 100 Then
                Me.Lst_Booty.Items.Add("Absorbing Shield")
            End If
        End If
    End Sub
    'Subprocedure for a Specific Armour
    Private Sub DoSpecificArmour(ByVal strclass As String)
        Dim intsarmour As Integer
        ' Same pattern as DoSpecificShield: one roll, then inclusive bands per tier, with at most
        ' one line added.
        intsarmour = Int(Rnd() * 100 + 1)
        ' The upper bounds are inclusive, so a roll of 50 still gives Mithral Shirt and 51 starts
        ' the Dragonhide Plate band, which runs to 80.
        If strclass = "Minor" Then
            If intsarmour >= 1 And intsarmour <= 50 Then
                Me.Lst_Booty.Items.Add("Mithral Shirt")
            End If
            If intsarmour >= 51 And intsarmour <= 80 Then
                Me.Lst_Booty.Items.Add("Dragonhide Plate")
            End If
            If intsarmour >= 81 And intsarmour <= 100 Then
                Me.Lst_Booty.Items.Add("Elven Chain")
            End If
        End If
        ' The Medium bands are uneven. Dwarven Plate covers 83 to 97, fifteen values, while Banded
        ' Mail of Luck covers only 98 to 100.
        If strclass = "Medium" Then
            If intsarmour >= 1 And intsarmour <= 25 Then
                Me.Lst_Booty.Items.Add("Mirthal Shirt")
            End If
            If intsarmour >= 26 And intsarmour <= 45 Then
                Me.Lst_Booty.Items.Add("Dragonhide Plate")
            End If
            If intsarmour >= 46 And intsarmour <= 57 Then
                Me.Lst_Booty.Items.Add("Elven Chain")
            End If
            If intsarmour >= 58 And intsarmour <= 67 Then
                Me.Lst_Booty.Items.Add("Rhino Hide")
            End If
            If intsarmour >= 68 And intsarmour <= 82 Then
                Me.Lst_Booty.Items.Add("Adamantine Breastplate")
            End If
            If intsarmour >= 83 And intsarmour <= 97 Then
                Me.Lst_Booty.Items.Add("Dwarven Plate")
            End If
            If intsarmour >= 98 And intsarmour <= 100 Then
                Me.Lst_Booty.Items.Add("Banded Mail of Luck")
            End If
        End If
        ' The Major table covers 1 to 100 in eight inclusive bands; Celestial Armour takes 33 to
        ' 50, eighteen values, and a roll of 55 gives Plate Mail of the Deep.
        If strclass = "Major" Then
            If intsarmour >= 1 And intsarmour <= 10 Then
                Me.Lst_Booty.Items.Add("Adamantine Breastplate")
            End If
            If intsarmour >= 11 And intsarmour <= 20 Then
                Me.Lst_Booty.Items.Add("Dwarven Plate")
            End If
            If intsarmour >= 21 And intsarmour <= 32 Then
                Me.Lst_Booty.Items.Add("Banded Mail of Luck")
            End If
            If intsarmour >= 33 And intsarmour <= 50 Then
                Me.Lst_Booty.Items.Add("Celestial Armour")
            End If
            If intsarmour >= 51 And intsarmour <= 60 Then
                Me.Lst_Booty.Items.Add("Plate Mail of the Deep")
            End If
            If intsarmour >= 61 And intsarmour <= 75 Then
                Me.Lst_Booty.Items.Add("Breastplate of Command")
            End If
            If intsarmour >= 76 And intsarmour <= 90 Then
                Me.Lst_Booty.Items.Add("Mithral Full Plate of Speed")
            End If
            If intsarmour >= 91 And intsarmour <= 100 Then
                Me.Lst_Booty.Items.Add("Demon Armour")
            End If
        End If
    End Sub
    'Subprocedure to Make a Special Ability.
    Private Sub DoSpecialAbility(ByVal strclass As String, ByVal intbonus As Integer)
        Dim intspecial As Integer
        ' This roll only chooses between shield and armour; each method called below draws its own
        ' separate roll.
        intspecial = Int(Rnd() * 100 + 1)
        ' 1-50 and 51-100 carry 50 values each, so shields and armours come up equally often.
        If intspecial >= 1 And intspecial <= 50 Then
            ' The ability method is called before DoRandomShield, so anything it adds to Lst_Booty
            ' appears above the base shield line. Both calls receive the same intbonus, which
            ' shows on the base line as, for example, +3.
            DoSpecialAbilityShield(strclass, intbonus)
            DoRandomShield(intbonus)
        End If
        If intspecial >= 51 And intspecial <= 100 Then
            ' The armour path follows the same order: whatever DoSpecialAbilityArmour adds comes
            ' first, then DoRandomArmour adds the base armour line with the same bonus.
            DoSpecialAbilityArmour(strclass, intbonus)
            DoRandomArmour(intbonus)
        End If
    End Sub
End Class
