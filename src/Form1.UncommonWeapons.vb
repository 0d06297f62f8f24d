' Picks one weapon from a fixed, weighted table of uncommon weapons and appends its name and bonus
' to the Lst_Booty list on the form. A single roll from 1 to 100 is matched against consecutive
' ranges, and the matching branch adds one list entry. No state is kept between calls apart from
' the list's growing contents, so a caller wanting several weapons calls the method repeatedly.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' intbonus has no declared type, so it arrives as Object, and the &amp; operator turns it into
    ''' text. A bonus of 2 gives an entry such as "Club (+2)". Each call adds exactly one item to
    ''' Lst_Booty, because every roll from 1 to 100 matches a Case.
    ''' </summary>
    Private Sub DoUncommonWeapon(ByVal strclass, ByVal intbonus)
        ' Rnd returns a value in [0, 1), so the roll runs from 1 up to just under 101 before Int
        ' drops the fraction to give a whole number from 1 to 100. Each Case owns the roll values
        ' it lists, so a weapon's weight is the count of its values. Heavy Flail (five values)
        ' comes up about two and a half times as often as Club (two).
        Select Case CInt(Int(Rnd() * 100 + 1))

            ' The Case ranges run back to back from 1 to 100 with no gaps or overlaps, so no Case
            ' Else is needed. If a range changes, its neighbours must shift to keep that coverage.
            ' Orc Double Axe holds three values, which is a 3 in 100 chance.
            Case 1, 2, 3
                Lst_Booty.Items.Add("Orc Double Axe (+" & intbonus & ")")

            Case 4, 5, 6, 7
                Lst_Booty.Items.Add("Battleaxe (+" & intbonus & ")")

            Case 8, 9, 10
                Lst_Booty.Items.Add("Spiked Chain (+" & intbonus & ")")

            Case 11, 12
                Lst_Booty.Items.Add("Club (+" & intbonus & ")")

            Case 13, 14, 15, 16
                Lst_Booty.Items.Add("Hand Crossbow (+" & intbonus & ")")

            Case 17, 18, 19
                Lst_Booty.Items.Add("Repeating Crossbow (+" & intbonus & ")")

            Case 20, 21
                Lst_Booty.Items.Add("Punching Dagger (+" & intbonus & ")")

            Case 22, 23
                Lst_Booty.Items.Add("Falchion (+" & intbonus & ")")

            Case 24, 25, 26
                Lst_Booty.Items.Add("Dire Flail (+" & intbonus & ")")

            Case 27, 28, 29, 30, 31
                ' Heavy Flail's five values are the largest share in the table, a 5% chance. No
                ' other weapon holds more than four values.
                Lst_Booty.Items.Add("Heavy Flail (+" & intbonus & ")")

            Case 32, 33, 34, 35
                Lst_Booty.Items.Add("Light Flail (+" & intbonus & ")")

            Case 36, 37
                Lst_Booty.Items.Add("Gauntlet (+" & intbonus & ")")

            Case 38, 39
                Lst_Booty.Items.Add("Spiked Gauntlet (+" & intbonus & ")")

            Case 40, 41
                Lst_Booty.Items.Add("Glaive (+" & intbonus & ")")

            Case 42, 43
                Lst_Booty.Items.Add("Greatclub (+" & intbonus & ")")

            Case 44, 45
                Lst_Booty.Items.Add("Guisame (+" & intbonus & ")")

            Case 46, 47, 48
                Lst_Booty.Items.Add("Halberd (+" & intbonus & ")")

            Case 49, 50, 51
                Lst_Booty.Items.Add("Halfspear (+" & intbonus & ")")

            Case 52, 53, 54
                Lst_Booty.Items.Add("Gnome Hooked Hammer (+" & intbonus & ")")

            Case 55, 56
                Lst_Booty.Items.Add("Light Hammer (+" & intbonus & ")")

            Case 57, 58
                Lst_Booty.Items.Add("Handaxe (+" & intbonus & ")")

            Case 59, 60, 61
                Lst_Booty.Items.Add("Kukri (+" & intbonus & ")")

            Case 62, 63, 64
                Lst_Booty.Items.Add("Lance (+" & intbonus & ")")

            Case 65, 66, 67
                Lst_Booty.Items.Add("Longspear (+" & intbonus & ")")

            Case 68, 69, 70
                Lst_Booty.Items.Add("Morningstar (+" & intbonus & ")")

            Case 71, 72
                Lst_Booty.Items.Add("Net (+" & intbonus & ")")

            Case 73, 74
                Lst_Booty.Items.Add("Heavy Pick (+" & intbonus & ")")

            Case 75, 76
                Lst_Booty.Items.Add("Light Pick (+" & intbonus & ")")

            Case 77, 78
                Lst_Booty.Items.Add("Ranseur (+" & intbonus & ")")

            Case 79, 80
                Lst_Booty.Items.Add("Sap (+" & intbonus & ")")

            Case 81, 82
                Lst_Booty.Items.Add("Scythe (+" & intbonus & ")")

            Case 83, 84
                Lst_Booty.Items.Add("Shuriken (+" & intbonus & ")")

            Case 85, 86
                Lst_Booty.Items.Add("Sickle (+" & intbonus & ")")

            Case 87, 88, 89
                Lst_Booty.Items.Add("Two-Bladed Sword (+" & intbonus & ")")

            Case 90, 91
                Lst_Booty.Items.Add("Trident (+" & intbonus & ")")

            Case 92, 93, 94
                Lst_Booty.Items.Add("Dwarven Urgrosh (+" & intbonus & ")")

            Case 95, 96, 97
                Lst_Booty.Items.Add("Warhammer (+" & intbonus & ")")

            Case 98, 99, 100
                ' Whip's range holds the top of the roll, including 100, the highest value Int can
                ' return from Rnd() * 100 + 1.
                Lst_Booty.Items.Add("Whip (+" & intbonus & ")")

        End Select

    End Sub

End Class
