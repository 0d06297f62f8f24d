Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Do_Scrolls "

    ''' <summary>
    ''' Appends one scroll entry to Lst_Booty for the tier named by strclass: a header row, whatever
    ''' the arcane or divine sub adds, then a separator row. Any tier text other than "Minor",
    ''' "Medium" or "Major" leaves SpellCount and SpellLevel at 0, and the scroll is still written
    ''' with those zeros.
    ''' </summary>
    Private Sub DoScrolls(ByVal strclass As String)

        'RIGHT, IDEA IS THIS SUB ROLLS UP 1-100%

        Dim ScrollType As Integer
        Dim SpellLevel As Integer
        Dim SpellCount As Integer
        ' Holds the percentile roll that the tier tables below map to SpellLevel. It is not a
        ' level itself.
        Dim SpellLevelRoll As Integer

        ' Leaves before any Rnd() call, so a switched-off scroll consumes no random numbers and
        ' leaves the list untouched.
        If Check_Scrolls.Checked = False Then Exit Sub 'DONT WANT MAGIC

        'HERE ARE THE ROLLS

        ScrollType = CInt(Int(Rnd() * 100)) + 1 'MAGIC SCROLL FIRST

        ' Both percentiles are drawn before the tier is checked, and the spell count roll comes
        ' after them. Reordering these lines changes which results a given random sequence
        ' produces. Assigning a Single to an Integer rounds to nearest rather than truncating, so
        ' Int first drops the fraction: Rnd() of 0.424 gives 43.4, stored as 43.
        SpellLevelRoll = Int(Rnd() * 100 + 1) 'SPELL LEVEL

        'RIGHT THEN, NOW WE COMPILE STRING TO ADD TO ITEM IN LISTBOX
        'BASED UPON CHART DEPENDING ON STRING CLASS GIVEN

        'MINOR SCROLLS

        If strclass = "Minor" Then

            ' The same rounding applies here. Rnd() of 0.9 gives 3.7, stored as 4, so the spell
            ' count is a whole number from 1 upward.
            SpellCount = Rnd() * 3 + 1 'NUMBER OF SPELLS

            ' The bands split the roll 5% level 0, 45% level 1, 45% level 2 and 5% level 3. The
            ' bounds must stay contiguous and cover 1 to 100, or a roll leaves SpellLevel at 0.
            Select Case SpellLevelRoll

                Case 1 To 5
                    SpellLevel = 0
                Case 6 To 50
                    SpellLevel = 1
                Case 51 To 95
                    SpellLevel = 2
                Case 96 To 100
                    SpellLevel = 3

            End Select

        End If

        'MEDIUM SCROLLS

        If strclass = "Medium" Then
            SpellCount = Rnd() * 4 + 1 'NUMBER OF SPELLS
            ' The medium bands split 5% level 2, 60% level 3, 30% level 4 and 5% level 5. A roll
            ' of 70 gives 4.
            Select Case SpellLevelRoll

                Case 1 To 5
                    SpellLevel = 2
                Case 6 To 65
                    SpellLevel = 3
                Case 66 To 95
                    SpellLevel = 4
                Case 96 To 100
                    SpellLevel = 5
            End Select

        End If

        'MAJOR SCROLLS

        If strclass = "Major" Then
            SpellCount = Rnd() * 6 + 1 'NUMBER OF SPELLS
            ' The major bands split 5% level 4, 45% level 5, 20% level 6, 15% level 7, 10% level 8
            ' and 5% level 9. A roll of 72 gives 7.
            Select Case SpellLevelRoll

                Case 1 To 5
                    SpellLevel = 4
                Case 6 To 50
                    SpellLevel = 5
                Case 51 To 70
                    SpellLevel = 6
                Case 71 To 85
                    SpellLevel = 7
                Case 86 To 95
                    SpellLevel = 8
                Case 96 To 100
                    SpellLevel = 9
            End Select

        End If

        'WRITE SCROLL TO LIST

        Select Case ScrollType

            ' The header row is added before the arcane sub runs, so the rows that sub adds appear
            ' under it. The divine branch keeps the same order.
            Case 1 To 70
                Lst_Booty.Items.Add("Arcane Scroll of:")
                DoScrollsArcane(strclass, SpellCount, SpellLevel)

            Case 71 To 100
                Lst_Booty.Items.Add("Divine Scroll of:")
                DoScrollsDivine(strclass, SpellCount, SpellLevel)
        End Select

        ' The separator is added on every call that passes the check, so consecutive booty entries
        ' stay visually apart.
        Lst_Booty.Items.Add("-----")

    End Sub

#End Region

#Region " Do wands "

    ''' <summary>
    ''' Appends one wand entry: "Wand of " on its own row, then one spell row picked from the tier's
    ''' table, then a separator row. Unlike scrolls there is no spell level roll. Where a level
    ''' matters, it is part of the spell text itself.
    ''' </summary>
    Private Sub DoWands(ByVal strclass As String)

        Dim WandType As Integer

        ' Exits before the roll, so no random number is consumed and nothing is added when wands
        ' are off.
        If Check_Wands.Checked = False Then Exit Sub 'DONT WANT MAGIC WANDS

        ' One roll picks the spell directly from the tier table. It is a d% as in DoScrolls: Rnd()
        ' of 0.374 gives 38.4, stored as 38.
        WandType = Int(Rnd() * 100 + 1) 'IDENTIFY WANDS AS THEY ARE SO SIMILIAR

        ' This row is added before any tier check. An unrecognised tier therefore still yields
        ' "Wand of " and the separator, with no spell row between them.
        Lst_Booty.Items.Add("Wand of ")

        'MINOR MAGIC WANDS

        If strclass = "Minor" Then

            ' Each spell's chance equals the count of roll values listed for it. Three values give
            ' 3%, two give 2% and a single value gives 1%. Moving a value from one case to another
            ' shifts that chance between the two spells.
            Select Case WandType

                Case 1, 2
                    Lst_Booty.Items.Add("Detect magic") 'http://db3.d20srd.org/srd/spells/detectMagic.htm
                Case 3, 4
                    Lst_Booty.Items.Add("Light") 'http://db3.d20srd.org/srd/spells/light.htm
                Case 5, 6, 7
                    Lst_Booty.Items.Add("Burning hands") 'http://db3.d20srd.org/srd/spells/burningHands.htm
                Case 8, 9, 10
                    Lst_Booty.Items.Add("Charm animal") 'http://db3.d20srd.org/srd/spells/charmAnimal.htm
                Case 11, 12, 13
                    Lst_Booty.Items.Add("Charm person") 'http://db3.d20srd.org/srd/spells/charmPerson.htm
                Case 14, 15, 16
                    Lst_Booty.Items.Add("Color spray") 'http://db3.d20srd.org/srd/spells/colorSpray.htm
                Case 17, 18, 19
                    Lst_Booty.Items.Add("Cure light wounds") 'http://db3.d20srd.org/srd/spells/cureLightWounds.htm
                Case 20, 21, 22
                    Lst_Booty.Items.Add("Detect secret doors") 'http://db3.d20srd.org/srd/spells/detectSecretDoors.htm
                Case 23, 24, 25
                    Lst_Booty.Items.Add("Enlarge person") 'http://db3.d20srd.org/srd/spells/enlargePerson.htm
                Case 26, 27, 28
                    Lst_Booty.Items.Add("Magic missile (1st)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 29, 30, 31
                    Lst_Booty.Items.Add("Shocking grasp") 'http://db3.d20srd.org/srd/spells/shockingGrasp.htm
                Case 32, 33, 34
                    Lst_Booty.Items.Add("Summon monster I") 'http://db3.d20srd.org/srd/spells/summonMonsterI.htm
                Case 35, 36
                    Lst_Booty.Items.Add("Magic missile (3rd)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                ' Only a roll of 37 gives this entry, a 1% chance, against 3% for the "(1st)"
                ' entry at 26 to 28 and 2% for the "(3rd)" entry at 35 and 36.
                Case 37
                    Lst_Booty.Items.Add("Magic missile (5th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 38, 39, 40
                    Lst_Booty.Items.Add("Bear’s endurance") 'http://db3.d20srd.org/srd/spells/bearsEndurance.htm
                Case 41, 42, 43
                    Lst_Booty.Items.Add("Bull’s strength") 'http://db3.d20srd.org/srd/spells/bullsStrength.htm
                Case 44, 45, 46
                    Lst_Booty.Items.Add("Cat’s grace") 'http://db3.d20srd.org/srd/spells/catsGrace.htm
                Case 47, 48, 49
                    Lst_Booty.Items.Add("Cure moderate wounds") 'http://db3.d20srd.org/srd/spells/cureModerateWounds.htm
                Case 50, 51
                    Lst_Booty.Items.Add("Darkness") 'http://db3.d20srd.org/srd/spells/darkness.htm
                Case 52, 53, 54
                    Lst_Booty.Items.Add("Daylight") 'http://db3.d20srd.org/srd/spells/daylight.htm
                Case 55, 56, 57
                    Lst_Booty.Items.Add("Delay poison") 'http://db3.d20srd.org/srd/spells/delayPoison.htm
                Case 58, 59, 60
                    Lst_Booty.Items.Add("Eagle’s splendor") 'http://db3.d20srd.org/srd/spells/eaglesSplendor.htm
                Case 61, 62, 63
                    Lst_Booty.Items.Add("False life") 'http://db3.d20srd.org/srd/spells/falseLife.htm
                Case 64, 65, 66
                    Lst_Booty.Items.Add("Fox’s cunning") 'http://db3.d20srd.org/srd/spells/foxsCunning.htm
                Case 67, 68
                    Lst_Booty.Items.Add("Ghoul touch") 'http://db3.d20srd.org/srd/spells/ghoulTouch.htm
                Case 69, 70, 71
                    Lst_Booty.Items.Add("Hold person") 'http://db3.d20srd.org/srd/spells/holdPerson.htm
                Case 72, 73, 74
                    Lst_Booty.Items.Add("Invisibility") 'http://db3.d20srd.org/srd/spells/invisibility.htm
                Case 75, 76, 77
                    Lst_Booty.Items.Add("Knock") 'http://db3.d20srd.org/srd/spells/knock.htm
                Case 78, 79, 80
                    Lst_Booty.Items.Add("Levitate") 'http://db3.d20srd.org/srd/spells/levitate.htm
                Case 81, 82, 83
                    Lst_Booty.Items.Add("Acid arrow") 'Ghelz. Arc. 25
                Case 84, 85, 86
                    Lst_Booty.Items.Add("Mirror image") 'http://db3.d20srd.org/srd/spells/mirrorImage.htm
                Case 87, 88, 89
                    Lst_Booty.Items.Add("Owl’s wisdom") 'http://db3.d20srd.org/srd/spells/owlsWisdom.htm
                Case 90, 91
                    Lst_Booty.Items.Add("Shatter") 'http://db3.d20srd.org/srd/spells/shatter.htm
                Case 92, 93, 94
                    Lst_Booty.Items.Add("Silence") 'http://db3.d20srd.org/srd/spells/silence.htm
                Case 95, 96, 97
                    Lst_Booty.Items.Add("Summon monster II") 'http://db3.d20srd.org/srd/spells/summonMonsterII.htm
                Case 98, 99, 100
                    Lst_Booty.Items.Add("Web") 'http://db3.d20srd.org/srd/spells/web.htm
            End Select

        End If

        'MEDIUM WANDS

        If strclass = "Medium" Then

            ' The medium table weights spells unevenly. Cure moderate wounds takes five values
            ' (5%), while single-value entries such as Ghoul touch or Levitate are 1% each.
            Select Case WandType

                Case 1, 2, 3
                    Lst_Booty.Items.Add("Magic missile (5th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 4, 5, 6, 7
                    Lst_Booty.Items.Add("Bear’s endurance") 'http://db3.d20srd.org/srd/spells/bearsEndurance.htm
                Case 8, 9, 10, 11
                    Lst_Booty.Items.Add("Bull’s strength") 'http://db3.d20srd.org/srd/spells/bullsStrength.htm
                Case 12, 13, 14, 15
                    Lst_Booty.Items.Add("Cat’s grace") 'http://db3.d20srd.org/srd/spells/catsGrace.htm
                Case 16, 17, 18, 19, 20
                    Lst_Booty.Items.Add("Cure moderate wounds") 'http://db3.d20srd.org/srd/spells/cureModerateWounds.htm
                Case 21, 22
                    Lst_Booty.Items.Add("Darkness") 'http://db3.d20srd.org/srd/spells/darkness.htm
                Case 23, 24
                    Lst_Booty.Items.Add("Daylight") 'http://db3.d20srd.org/srd/spells/daylight.htm
                Case 25, 26, 27
                    Lst_Booty.Items.Add("Delay poison") 'http://db3.d20srd.org/srd/spells/delayPoison.htm
                Case 28, 29, 30, 31
                    Lst_Booty.Items.Add("Eagle’s splendor") 'http://db3.d20srd.org/srd/spells/eaglesSplendor.htm
                Case 32, 33
                    Lst_Booty.Items.Add("False life") 'http://db3.d20srd.org/srd/spells/falseLife.htm
                Case 34, 35, 36, 37
                    Lst_Booty.Items.Add("Fox’s cunning") 'http://db3.d20srd.org/srd/spells/foxsCunning.htm
                Case 38
                    Lst_Booty.Items.Add("Ghoul touch") 'http://db3.d20srd.org/srd/spells/ghoulTouch.htm
                Case 39
                    Lst_Booty.Items.Add("Hold person") ' hold person),
                Case 40, 41, 42
                    Lst_Booty.Items.Add("Invisibility") 'http://db3.d20srd.org/srd/spells/invisibility.htm
                Case 43, 44
                    Lst_Booty.Items.Add("Knock") ' knock),
                Case 45
                    Lst_Booty.Items.Add("Levitate") 'http://db3.d20srd.org/srd/spells/levitate.htm
                Case 46, 47
                    Lst_Booty.Items.Add("Acid arrow") 'p.25
                Case 48, 49
                    Lst_Booty.Items.Add("Mirror image") 'http://db3.d20srd.org/srd/spells/mirrorImage.htm
                Case 50, 51, 52, 53
                    Lst_Booty.Items.Add("Owl’s wisdom") 'http://db3.d20srd.org/srd/spells/owlsWisdom.htm
                Case 54
                    Lst_Booty.Items.Add("Shatter") ' shatter),
                Case 55, 56
                    Lst_Booty.Items.Add("Silence") ' silence),
                Case 57
                    Lst_Booty.Items.Add("Summon monster II") 'http://db3.d20srd.org/srd/spells/summonMonsterII.htm
                Case 58, 59
                    Lst_Booty.Items.Add("Web") '(web),
                Case 60, 61, 62
                    Lst_Booty.Items.Add("Magic missile (7th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 63, 64
                    Lst_Booty.Items.Add("Magic missile (9th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 65, 66, 67 '(can give +4),
                    Lst_Booty.Items.Add("Call lightning (5th)") 'http://db3.d20srd.org/srd/spells/callLightning.htm
                Case 68
                    Lst_Booty.Items.Add("Charm person, heightened (3rd-level spell)") 'pg 29
                Case 69, 70
                    Lst_Booty.Items.Add("Contagion") 'http://db3.d20srd.org/srd/spells/contagion.htm
                Case 71, 72, 73, 74
                    Lst_Booty.Items.Add("Cure serious wounds") 'http://db3.d20srd.org/srd/spells/cureSeriousWounds.htm
                Case 75, 76, 77 '(can re-roll 1s on the damage die),
                    Lst_Booty.Items.Add("Dispel magic") 'http://db3.d20srd.org/srd/spells/dispelMagic.htm
                Case 78, 79, 80, 81
                    Lst_Booty.Items.Add("Fireball (5th)") 'http://db3.d20srd.org/srd/spells/fireball.htm
                Case 82, 83 '(can add 5 points of damage if critical hit confirmed),
                    Lst_Booty.Items.Add("Keen edge") 'http://db3.d20srd.org/srd/spells/keenEdge.htm
                Case 84, 85, 86, 87 '(can give +4)
                    Lst_Booty.Items.Add("Lightning bolt (5th)") 'http://db3.d20srd.org/srd/spells/lightningBolt.htm
                Case 88, 89
                    Lst_Booty.Items.Add("Major image") 'http://db3.d20srd.org/srd/spells/majorImage.htm
                Case 90, 91
                    Lst_Booty.Items.Add("Slow") 'http://db3.d20srd.org/srd/spells/slow.htm
                Case 92, 93, 94
                    Lst_Booty.Items.Add("Suggestion") 'http://db3.d20srd.org/srd/spells/suggestion.htm
                Case 95, 96, 97 '(can give +4)
                    Lst_Booty.Items.Add("Summon monster III ") 'http://db3.d20srd.org/srd/spells/summonMonsterIII.htm
                Case 98
                    Lst_Booty.Items.Add("Fireball (6th)")
                Case 99
                    Lst_Booty.Items.Add("Lightning bolt (6th) ")
                Case 100 'searing)
                    Lst_Booty.Items.Add("Searing light (6th) ")

            End Select

        End If

        'MAJOR WANDS

        If strclass = "Major" Then

            ' In the major table, Cure critical wounds and Ice storm take five values each (5%).
            ' The single-value entries from 91 to 97 are 1% each, so the tenth-level and
            ' eighth-level rows there are the rarest results.
            Select Case WandType

                Case 1, 2
                    Lst_Booty.Items.Add("Magic missile (7th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 3, 4, 5
                    Lst_Booty.Items.Add("Magic missile (9th)") 'http://db3.d20srd.org/srd/spells/magicMissile.htm
                Case 6, 7 '(can give +4)
                    Lst_Booty.Items.Add("Call lightning (5th)") 'http://db3.d20srd.org/srd/spells/callLightning.htm
                Case 8
                    Lst_Booty.Items.Add("Charm person, heightened (3rd-level spell)") 'http://db3.d20srd.org/srd/spells/charmPerson.htm
                Case 9, 10
                    Lst_Booty.Items.Add("Contagion") 'http://db3.d20srd.org/srd/spells/contagion.htm
                Case 11, 12, 13
                    Lst_Booty.Items.Add("Cure serious wounds") 'http://db3.d20srd.org/srd/spells/cureSeriousWounds.htm
                Case 14, 15 '(can re-roll 1s on the damage die),
                    Lst_Booty.Items.Add("Dispel magic") 'http://db3.d20srd.org/srd/spells/dispelMagic.htm
                Case 16, 17
                    Lst_Booty.Items.Add("Fireball (5th)") 'http://db3.d20srd.org/srd/spells/fireball.htm
                Case 18, 19 '(can add 5 points of damage if confirmed crit)-
                    Lst_Booty.Items.Add("Keen edge") 'http://db3.d20srd.org/srd/spells/keenEdge.htm
                Case 20, 21 '(can give +4)
                    Lst_Booty.Items.Add("Lightning bolt (5th)") 'http://db3.d20srd.org/srd/spells/lightningBolt.htm
                Case 22, 23
                    Lst_Booty.Items.Add("Major image") 'http://db3.d20srd.org/srd/spells/majorImage.htm
                Case 24, 25
                    Lst_Booty.Items.Add("Slow") 'http://db3.d20srd.org/srd/spells/slow.htm
                Case 26, 27
                    Lst_Booty.Items.Add("Suggestion") 'http://db3.d20srd.org/srd/spells/suggestion.htm
                Case 28, 29 '(can give +4),
                    Lst_Booty.Items.Add("Summon monster III ") 'http://db3.d20srd.org/srd/spells/summonMonsterIII.htm
                Case 30, 31
                    Lst_Booty.Items.Add("Fireball (6th)") 'http://db3.d20srd.org/srd/spells/fireball.htm
                Case 32, 33 '(can give +4),
                    Lst_Booty.Items.Add("Lightning bolt (6th) ") 'http://db3.d20srd.org/srd/spells/lightningBolt.htm
                Case 34, 35 'searing),
                    Lst_Booty.Items.Add("Searing light (6th) ")
                Case 36, 37
                    Lst_Booty.Items.Add("Call lightning (8th)") 'http://db3.d20srd.org/srd/spells/callLightning.htm
                Case 38, 39
                    Lst_Booty.Items.Add("Fireball (8th)") 'http://db3.d20srd.org/srd/spells/fireball.htm
                Case 40, 41 '(can give +4)
                    Lst_Booty.Items.Add("Lightning bolt (8th) ") 'http://db3.d20srd.org/srd/spells/lightningBolt.htm
                Case 42, 43, 44, 45
                    Lst_Booty.Items.Add("Charm monster") 'http://db3.d20srd.org/srd/spells/charmMonster.htm
                Case 46, 47, 48, 49, 50
                    Lst_Booty.Items.Add("Cure critical wounds ") 'http://db3.d20srd.org/srd/spells/cureCriticalWounds.htm
                Case 51, 52
                    Lst_Booty.Items.Add("Dimensional anchor") 'http://db3.d20srd.org/srd/spells/dimensionalAnchor.htm
                Case 53, 54, 55
                    Lst_Booty.Items.Add("Fear") 'http://db3.d20srd.org/srd/spells/fear.htm
                Case 56, 57, 58, 59
                    Lst_Booty.Items.Add("Greater invisibility") 'http://db3.d20srd.org/srd/spells/greaterInvisibility.htm
                Case 60
                    Lst_Booty.Items.Add("Hold person, heightened (4th level)") 'http://db3.d20srd.org/srd/spells/holdPerson.htm
                Case 61, 62, 63, 64, 65
                    Lst_Booty.Items.Add("Ice storm") 'http://db3.d20srd.org/srd/spells/iceStorm.htm
                Case 66, 67, 68
                    Lst_Booty.Items.Add("Inflict critical wounds") 'http://db3.d20srd.org/srd/spells/inflictCriticalWounds.htm
                Case 69, 70, 71, 72
                    Lst_Booty.Items.Add("Neutralize poison") 'http://db3.d20srd.org/srd/spells/neutralizePoison.htm
                Case 73, 74
                    Lst_Booty.Items.Add("Poison") 'http://db3.d20srd.org/srd/spells/poison.htm
                Case 75, 76, 77
                    Lst_Booty.Items.Add("Polymorph") 'http://db3.d20srd.org/srd/spells/polymorph.htm
                Case 78
                    Lst_Booty.Items.Add("Ray of enfeeblement, heightened (4th level)") 'http://db3.d20srd.org/srd/spells/rayOfEnfeeblement.htm
                Case 79 ' (DC 12 Will save is required),
                    Lst_Booty.Items.Add("Suggestion, heightened (4th Level)") 'http://db3.d20srd.org/srd/spells/suggestion.htm
                Case 80, 81, 82
                    Lst_Booty.Items.Add("Summon monster IV ") 'http://db3.d20srd.org/srd/spells/summonMonsterIV.htm
                Case 83, 84, 85, 86
                    Lst_Booty.Items.Add("Wall of fire") 'http://db3.d20srd.org/srd/spells/wallOfFire.htm
                Case 87, 88, 89, 90
                    Lst_Booty.Items.Add("Wall of ice") 'http://db3.d20srd.org/srd/spells/wallOfIce.htm

                Case 91
                    Lst_Booty.Items.Add("Dispel magic (10th)") 'http://db3.d20srd.org/srd/spells/dispelMagic.htm
                Case 92
                    Lst_Booty.Items.Add("Fireball (10th)") 'http://db3.d20srd.org/srd/spells/fireball.htm
                Case 93
                    Lst_Booty.Items.Add("Lightning bolt (10th) ") 'http://db3.d20srd.org/srd/spells/lightningBolt.htm

                Case 94 '(8th-level spell)-
                    Lst_Booty.Items.Add("Chaos hammer (8th)") 'http://www.dandwiki.com/wiki/Chaos_Hammer_%28Spell%29
                Case 95 '(8th-level spell)-
                    Lst_Booty.Items.Add("Holy smite (8th)") 'http://www.dandwiki.com/wiki/Holy_Smite
                Case 96 '(8th-level spell)-
                    Lst_Booty.Items.Add("Order’s wrath (8th)") 'http://www.dandwiki.com/wiki/Order%27s_Wrath
                Case 97 '(8th-level spell)-
                    Lst_Booty.Items.Add("Unholy blight (8th) ") 'http://www.dandwiki.com/wiki/Unholy_Blight

                Case 98, 99 '(cleric), (druid)-
                    Lst_Booty.Items.Add("Restoration") 'http://db3.d20srd.org/srd/spells/restoration.htm
                Case 100
                    Lst_Booty.Items.Add("Stoneskin") 'http://db3.d20srd.org/srd/spells/stoneskin.htm
            End Select

        End If

        ' This closes the wand entry whichever tier matched, keeping entries separated in the
        ' list.
        Lst_Booty.Items.Add("-----")

    End Sub

#End Region


End Class
