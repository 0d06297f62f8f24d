Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one randomly chosen cleric or druid spell name of spell level intLevel to Lst_Booty.
    ''' Only the levels 0 through 9 have a table. Any other intLevel falls through the outer Select
    ''' Case and adds nothing.
    ''' </summary>
    Private Sub DoScrollsDivine(ByVal strclass As String, ByVal intNumber As Integer, ByVal intLevel As Integer)

        'Sorted by level, then name.
        Dim intRnd100 As Integer = CInt(Int(Rnd() * 100 + 1))
        ' The roll is drawn once, before the level is looked at, and only the table for intLevel
        ' reads it, so each call adds at most one name. Int drops the fraction, so the roll runs
        ' from 1 to 100. For example, Rnd() of 0.064 gives 7.4 and 0.066 gives 7.6, which both
        ' become 7. Every table below is written for the values 1 to 100.
        ' A roll outside that range matches no Case, and the call adds nothing.
        Select Case intLevel
            ' Each Case of intLevel owns a complete table of its own. Changing one level's bands
            ' never shifts another level's odds.
            Case 0 'Cleric, Druid (0)
                ' The width of each band is that spell's share of the 100 roll values, so the
                ' tables carry the weighting as well as the list. Level 0 is nearly flat. Twelve
                ' spells get 7 values each, and detect magic and light get 8 each: 12 × 7 + 2 × 8
                ' = 100.
                Select Case intRnd100
                    ' Select Case runs only the first Case that matches. If two bands overlapped,
                    ' the later spell would lose those values or become unreachable. A gap would
                    ' leave its values with no spell, and those rolls would add nothing. The bands
                    ' follow the name order, so inserting a spell alphabetically means renumbering
                    ' every band after it. The bands must still run from 1 to 100 with no holes.
                    Case 1 To 7
                        ' Items.Add appends each name after whatever rows Lst_Booty already holds,
                        ' and nothing in this method clears or removes rows, so repeated calls
                        ' build up a list in call order. A roll of 7 ends in this band, while 8
                        ' skips it and lands in cure minor wounds. Both ends of a To range are
                        ' inclusive, so 1 and 7 both count toward this spell.
                        Lst_Booty.Items.Add("create water")
                    Case 8 To 14
                        Lst_Booty.Items.Add("cure minor wounds")
                    Case 15 To 22
                        ' Detect magic, at 15 To 22, is one of the two eight-value bands in the
                        ' level 0 table. A roll of 14 still gives cure minor wounds. Rolls of 15
                        ' and 22 both give detect magic, and 23 moves on to detect poison.
                        ' Widening or narrowing this band means shifting the start and end of
                        ' every later band by the same amount.
                        Lst_Booty.Items.Add("detect magic")
                    Case 23 To 29
                        Lst_Booty.Items.Add("detect poison")
                    Case 30 To 36
                        Lst_Booty.Items.Add("flare")
                    Case 37 To 43
                        Lst_Booty.Items.Add("guidance")
                    Case 44 To 50
                        Lst_Booty.Items.Add("inflict minor wounds")
                    Case 51 To 57
                        Lst_Booty.Items.Add("know direction")
                    Case 58 To 65
                        ' Light, at 58 To 65, is the other eight-value band. Its extra value is
                        ' why mending starts at 66. Plain seven-value bands after know direction
                        ' would have run 58 To 64 and 65 To 71, so every band from mending onward
                        ' ends one value higher. A roll of 65 gives light, and 66 gives mending.
                        Lst_Booty.Items.Add("light")
                    Case 66 To 72
                        Lst_Booty.Items.Add("mending")
                    Case 73 To 79
                        Lst_Booty.Items.Add("purify food and drink")
                    Case 80 To 86
                        Lst_Booty.Items.Add("read magic")
                    Case 87 To 93
                        Lst_Booty.Items.Add("resistance")
                    Case 94 To 100
                        ' Virtue is the top band of level 0 and the only band in this table that
                        ' includes 100. Any Rnd() result from 0.93 upward lands here, since 0.93 ×
                        ' 100 + 1 = 94. Rnd() stays below 1, so the roll never reaches 101 and
                        ' cannot pass beyond this band.
                        Lst_Booty.Items.Add("virtue")
                End Select
            ' Level 1 splits the 100 values among 43 spells. Two take 1 value, thirty-two take 2,
            ' four take 3, three take 4 and two take 5: 2 + 64 + 12 + 12 + 10 = 100. Any change to
            ' one width here must be balanced by an equal change elsewhere in this table, or the
            ' last band will no longer end at 100.
            Case 1 'Cleric, Druid (1)
                ' At level 1, band widths run from a single value up to five. Alarm and bless
                ' weapon each hold 1 of the 100 values. Cure light wounds (22 To 26) and endure
                ' elements (44 To 48) each hold 5.
                Select Case intRnd100
                    ' A Case with a single value, such as Case 1, is a band one value wide, so
                    ' alarm comes up only on a roll of exactly 1. That needs Rnd() below 0.01. For
                    ' example, 0.0099 × 100 + 1 gives 1.99, which Int turns into 1.
                    Case 1
                        Lst_Booty.Items.Add("alarm")
                    Case 2 To 3
                        Lst_Booty.Items.Add("bane")
                    Case 4 To 6
                        Lst_Booty.Items.Add("bless")
                    Case 7 To 9
                        Lst_Booty.Items.Add("bless water")
                    Case 10
                        Lst_Booty.Items.Add("bless weapon")
                    Case 11 To 12
                        Lst_Booty.Items.Add("calm animals")
                    Case 13 To 14
                        Lst_Booty.Items.Add("cause fear")
                    Case 15 To 16
                        Lst_Booty.Items.Add("charm animal")
                    Case 17 To 19
                        Lst_Booty.Items.Add("command")
                    Case 20 To 21
                        Lst_Booty.Items.Add("comprehend languages")
                    Case 22 To 26
                        Lst_Booty.Items.Add("cure light wounds")
                    Case 27 To 28
                        Lst_Booty.Items.Add("curse water")
                    Case 29 To 30
                        Lst_Booty.Items.Add("deathwatch")
                    Case 31 To 32
                        Lst_Booty.Items.Add("detect animals or plants")
                    Case 33 To 35
                        ' The slash-joined text is one list entry, not four. This table never
                        ' chooses among chaos, evil, good and law. A roll of 33, 34 or 35 adds the
                        ' whole combined name as a single row. The same holds for protection from
                        ' chaos/evil/good/law at 83 To 86.
                        Lst_Booty.Items.Add("detect chaos/evil/good/law")
                    Case 36 To 37
                        Lst_Booty.Items.Add("detect snares and pits")
                    Case 38 To 39
                        Lst_Booty.Items.Add("detect undead")
                    Case 40 To 41
                        Lst_Booty.Items.Add("divine favor")
                    Case 42 To 43
                        Lst_Booty.Items.Add("doom")
                    Case 44 To 48
                        Lst_Booty.Items.Add("endure elements")
                    Case 49 To 50
                        Lst_Booty.Items.Add("entangle")
                    Case 51 To 52
                        Lst_Booty.Items.Add("entropic shield")
                    Case 53 To 54
                        Lst_Booty.Items.Add("faerie fire")
                    Case 55 To 56
                        Lst_Booty.Items.Add("goodberry")
                    Case 57 To 58
                        Lst_Booty.Items.Add("hide from animals")
                    Case 59 To 60
                        Lst_Booty.Items.Add("hide from undead")
                    Case 61 To 62
                        Lst_Booty.Items.Add("inflict light wounds")
                    Case 63 To 64
                        Lst_Booty.Items.Add("jump")
                    Case 65 To 66
                        Lst_Booty.Items.Add("longstrider")
                    Case 67 To 68
                        Lst_Booty.Items.Add("magic fang")
                    Case 69 To 72
                        Lst_Booty.Items.Add("magic stone ")
                    Case 73 To 74
                        Lst_Booty.Items.Add("magic weapon")
                    Case 75 To 78
                        Lst_Booty.Items.Add("obscuring mist")
                    Case 79 To 80
                        Lst_Booty.Items.Add("pass without trace")
                    Case 81 To 82
                        Lst_Booty.Items.Add("produce flame")
                    Case 83 To 86
                        Lst_Booty.Items.Add("protection from chaos/evil/good/law")
                    Case 87 To 88
                        Lst_Booty.Items.Add("remove fear")
                    Case 89 To 90
                        Lst_Booty.Items.Add("sanctuary")
                    Case 91 To 92
                        Lst_Booty.Items.Add("shield of faith")
                    Case 93 To 94
                        Lst_Booty.Items.Add("shillelagh")
                    Case 95 To 96
                        Lst_Booty.Items.Add("speak with animals")
                    Case 97 To 98
                        Lst_Booty.Items.Add("summon monster I")
                    Case 99 To 100
                        ' These names use the typographic apostrophe ’ and not the ASCII one. Text
                        ' compared or searched with a plain apostrophe will not match these
                        ' entries. The same holds for every name with an apostrophe in the other
                        ' tables.
                        Lst_Booty.Items.Add("summon nature’s ally I")
                End Select
            ' Level 2 spreads the 100 values over 52 spells, the longest table in this method.
            ' Fifteen take 1 value, twenty-seven take 2, nine take 3 and cure moderate wounds
            ' takes 4: 15 + 54 + 27 + 4 = 100. With this many one-value bands, moving a single
            ' boundary by one can erase a neighbouring one-value band entirely.
            Case 2 'Cleric, Druid  (2)
                ' At level 2, fifteen spells hold a single value each, including animal messenger,
                ' chill metal, status and wood shape. Cure moderate wounds is the widest band at 4
                ' values (21 To 24).
                Select Case intRnd100
                    Case 1
                        Lst_Booty.Items.Add("animal messenger")
                    Case 2
                        Lst_Booty.Items.Add("animal trance")
                    Case 3 To 4
                        Lst_Booty.Items.Add("augury")
                    Case 5 To 6
                        Lst_Booty.Items.Add("barkskin")
                    Case 7 To 9
                        ' Bear’s endurance is one of five ability spells at level 2 that hold 3
                        ' values each. The others are bull’s strength, cat’s grace, eagle’s
                        ' splendor and owl’s wisdom. Their mass versions at level 6 hold 4 values
                        ' each. A roll of 9 gives bear’s endurance, and 10 starts bull’s strength.
                        Lst_Booty.Items.Add("bear’s endurance")
                    Case 10 To 12
                        Lst_Booty.Items.Add("bull’s strength")
                    Case 13 To 14
                        Lst_Booty.Items.Add("calm emotions")
                    Case 15 To 17
                        Lst_Booty.Items.Add("cat’s grace")
                    Case 18
                        Lst_Booty.Items.Add("chill metal")
                    Case 19 To 20
                        Lst_Booty.Items.Add("consecrate")
                    Case 21 To 24
                        Lst_Booty.Items.Add("cure moderate wounds")
                    Case 25 To 26
                        Lst_Booty.Items.Add("darkness")
                    Case 27
                        Lst_Booty.Items.Add("death knell")
                    Case 28 To 30
                        Lst_Booty.Items.Add("delay poison")
                    Case 31 To 32
                        Lst_Booty.Items.Add("desecrate")
                    Case 33 To 35
                        Lst_Booty.Items.Add("eagle’s splendor")
                    Case 36 To 37
                        Lst_Booty.Items.Add("enthrall")
                    Case 38 To 39
                        Lst_Booty.Items.Add("find traps")
                    Case 40
                        Lst_Booty.Items.Add("fire trap")
                    Case 41 To 42
                        Lst_Booty.Items.Add("flame blade")
                    Case 43 To 44
                        Lst_Booty.Items.Add("flaming sphere")
                    Case 45 To 46
                        Lst_Booty.Items.Add("fog cloud")
                    ' Gentle repose, gust of wind and heat metal take 47, 48 and 49, one value
                    ' each. They sit between fog cloud at 45 To 46 and hold animal at 50 To 51. A
                    ' roll of 48 gives gust of wind and nothing else. Adding a value to any of the
                    ' three forces a neighbour to give one up if the table is to keep ending at
                    ' 100.
                    Case 47
                        Lst_Booty.Items.Add("gentle repose")
                    Case 48
                        Lst_Booty.Items.Add("gust of wind")
                    Case 49
                        Lst_Booty.Items.Add("heat metal")
                    Case 50 To 51
                        Lst_Booty.Items.Add("hold animal")
                    Case 52 To 54
                        Lst_Booty.Items.Add("hold person")
                    Case 55 To 56
                        Lst_Booty.Items.Add("inflict moderate wounds ")
                    Case 57 To 58
                        Lst_Booty.Items.Add("make whole")
                    Case 59 To 61
                        Lst_Booty.Items.Add("owl’s wisdom")
                    Case 62
                        Lst_Booty.Items.Add("reduce animal")
                    Case 63 To 64
                        Lst_Booty.Items.Add("remove paralysis ")
                    Case 65 To 67
                        Lst_Booty.Items.Add("resist energy")
                    Case 68 To 70
                        ' Qualified names are written with the base name first and the qualifier
                        ' after a comma, as in restoration, lesser. This keeps the alphabetical
                        ' order of each table under the base word, so this entry sits among the r
                        ' names. It also means a search for names containing restoration matches
                        ' this entry, restoration at level 4 and restoration, greater at level 7.
                        Lst_Booty.Items.Add("restoration, lesser ")
                    Case 71 To 72
                        Lst_Booty.Items.Add("shatter")
                    Case 73 To 74
                        Lst_Booty.Items.Add("shield other")
                    Case 75 To 76
                        Lst_Booty.Items.Add("silence")
                    ' Snare and speak with plants also appear in the level 3 table. The added text
                    ' carries no level, so the list entry alone does not show which table produced
                    ' it.
                    Case 77
                        Lst_Booty.Items.Add("snare")
                    Case 78
                        Lst_Booty.Items.Add("soften earth and stone")
                    Case 79 To 80
                        Lst_Booty.Items.Add("sound burst")
                    ' Speak with plants takes only 81 here, 1 chance in 100. The level 3 table
                    ' gives it 84 To 85, 2 chances in 100. Snare follows the same pattern, with 77
                    ' here and 79 To 80 at level 3. Both spells are therefore twice as likely when
                    ' intLevel is 3.
                    Case 81
                        Lst_Booty.Items.Add("speak with plants")
                    Case 82 To 83
                        Lst_Booty.Items.Add("spider climb")
                    Case 84 To 85
                        Lst_Booty.Items.Add("spiritual weapon")
                    Case 86
                        Lst_Booty.Items.Add("status")
                    Case 87 To 88
                        Lst_Booty.Items.Add("summon monster II")
                    Case 89 To 90
                        Lst_Booty.Items.Add("summon nature’s ally II ")
                    Case 91 To 92
                        Lst_Booty.Items.Add("summon swarm")
                    Case 93
                        Lst_Booty.Items.Add("tree shape")
                    Case 94 To 95
                        Lst_Booty.Items.Add("undetectable alignment")
                    Case 96 To 97
                        Lst_Booty.Items.Add("warp wood ")
                    Case 98
                        Lst_Booty.Items.Add("wood shape")
                    Case 99 To 100
                        Lst_Booty.Items.Add("zone of truth")
                End Select
            ' Level 3 spreads the values over 45 spells. Two take 1 value, thirty-five take 2, six
            ' take 3, cure serious wounds takes 4 and magic circle takes 6: 2 + 70 + 18 + 4 + 6 =
            ' 100. A roll of 45 falls inside 41 To 46 and adds the magic circle entry.
            Case 3 'Cleric, Druid (3)
                ' At level 3, magic circle against chaos/evil/good/law is the widest band with 6
                ' values (41 To 46). Darkvision (19) and heal mount (32) hold one value each.
                Select Case intRnd100
                    Case 1 To 2
                        Lst_Booty.Items.Add("animate dead")
                    Case 3 To 4
                        Lst_Booty.Items.Add("bestow curse")
                    Case 5 To 6
                        Lst_Booty.Items.Add("blindness/deafness")
                    Case 7 To 8
                        Lst_Booty.Items.Add("call lightning")
                    Case 9 To 10
                        Lst_Booty.Items.Add("contagion")
                    Case 11 To 12
                        Lst_Booty.Items.Add("continual flame")
                    Case 13 To 14
                        Lst_Booty.Items.Add("create food and water")
                    ' The cure wounds spells do not widen steadily by level. Cure minor wounds
                    ' holds 7 values at level 0, cure light wounds 5 at level 1, cure moderate
                    ' wounds 4 at level 2, cure serious wounds 4 here and cure critical wounds 6
                    ' at level 4. The matching inflict spells hold 7, 2, 2, 2 and 3. Each width is
                    ' set only by its own table.
                    Case 15 To 18
                        Lst_Booty.Items.Add("cure serious wounds")
                    Case 19
                        Lst_Booty.Items.Add("darkvision")
                    Case 20 To 21
                        Lst_Booty.Items.Add("daylight")
                    Case 22 To 23
                        Lst_Booty.Items.Add("deeper darkness")
                    Case 24 To 25
                        Lst_Booty.Items.Add("diminish plants")
                    Case 26 To 27
                        Lst_Booty.Items.Add("dispel magic")
                    Case 28 To 29
                        Lst_Booty.Items.Add("dominate animal")
                    Case 30 To 31
                        Lst_Booty.Items.Add("glyph of warding")
                    Case 32
                        Lst_Booty.Items.Add("heal mount")
                    Case 33 To 34
                        Lst_Booty.Items.Add("helping hand")
                    Case 35 To 36
                        Lst_Booty.Items.Add("inflict serious wounds")
                    Case 37 To 38
                        Lst_Booty.Items.Add("invisibility purge")
                    Case 39 To 40
                        Lst_Booty.Items.Add("locate object")
                    Case 41 To 46
                        Lst_Booty.Items.Add("magic circle against chaos/evil/good/law")
                    Case 47 To 48
                        ' Magic fang, greater here and magic fang at level 1 are different
                        ' strings, so both can appear in Lst_Booty side by side. Only the intLevel
                        ' passed in decides which of the two a roll can reach. Magic weapon at
                        ' level 1 and magic weapon, greater at level 4 work the same way.
                        Lst_Booty.Items.Add("magic fang, greater ")
                    Case 49 To 50
                        Lst_Booty.Items.Add("magic vestment")
                    Case 51 To 52
                        Lst_Booty.Items.Add("meld into stone")
                    Case 53 To 55
                        Lst_Booty.Items.Add("neutralize poison")
                    Case 56 To 57
                        Lst_Booty.Items.Add("obscure object")
                    Case 58 To 59
                        Lst_Booty.Items.Add("plant growth")
                    Case 60 To 62
                        Lst_Booty.Items.Add("prayer")
                    Case 63 To 64
                        Lst_Booty.Items.Add("protection from energy")
                    Case 65 To 66
                        Lst_Booty.Items.Add("quench")
                    Case 67 To 69
                        Lst_Booty.Items.Add("remove blindness/deafness ")
                    Case 70 To 71
                        Lst_Booty.Items.Add("remove curse")
                    Case 72 To 73
                        Lst_Booty.Items.Add("remove disease")
                    Case 74 To 76
                        Lst_Booty.Items.Add("searing light")
                    Case 77 To 78
                        Lst_Booty.Items.Add("sleet storm")
                    Case 79 To 80
                        Lst_Booty.Items.Add("snare")
                    Case 81 To 83
                        Lst_Booty.Items.Add("speak with dead")
                    Case 84 To 85
                        Lst_Booty.Items.Add("speak with plants")
                    Case 86 To 87
                        Lst_Booty.Items.Add("spike growth")
                    Case 88 To 89
                        Lst_Booty.Items.Add("stone shape")
                    Case 90 To 91
                        Lst_Booty.Items.Add("summon monster III")
                    Case 92 To 93
                        Lst_Booty.Items.Add("summon nature’s ally III ")
                    Case 94 To 96
                        Lst_Booty.Items.Add("water breathing")
                    Case 97 To 98
                        Lst_Booty.Items.Add("water walk")
                    Case 99 To 100
                        Lst_Booty.Items.Add("wind wall")
                End Select
            ' Level 4 has 33 spells and no band narrower than 2 values. Fifteen take 2, ten take
            ' 3, spell immunity takes 4, six take 5 and cure critical wounds takes 6: 30 + 30 + 4
            ' + 30 + 6 = 100. Even the least likely spell in this table comes up on 2 rolls in
            ' 100.
            Case 4 'Cleric, Druid(4)
                ' At level 4, cure critical wounds holds 6 values (16 To 21). Air walk, death
                ' ward, dimensional anchor, freedom of movement, restoration and tongues hold 5
                ' each.
                Select Case intRnd100
                    Case 1 To 5
                        Lst_Booty.Items.Add("air walk")
                    Case 6 To 7
                        Lst_Booty.Items.Add("antiplant shell")
                    Case 8 To 9
                        Lst_Booty.Items.Add("blight")
                    Case 10 To 11
                        Lst_Booty.Items.Add("break enchantment")
                    Case 12 To 13
                        Lst_Booty.Items.Add("command plants")
                    Case 14 To 15
                        Lst_Booty.Items.Add("control water")
                    Case 16 To 21
                        Lst_Booty.Items.Add("cure critical wounds")
                    Case 22 To 26
                        Lst_Booty.Items.Add("death ward")
                    Case 27 To 31
                        Lst_Booty.Items.Add("dimensional anchor")
                    Case 32 To 34
                        Lst_Booty.Items.Add("discern lies")
                    Case 35 To 37
                        Lst_Booty.Items.Add("dismissal")
                    Case 38 To 39
                        Lst_Booty.Items.Add("divination")
                    Case 40 To 42
                        Lst_Booty.Items.Add("divine power")
                    Case 43 To 47
                        Lst_Booty.Items.Add("freedom of movement")
                    Case 48 To 49
                        Lst_Booty.Items.Add("giant vermin")
                    Case 50 To 51
                        Lst_Booty.Items.Add("holy sword")
                    Case 52 To 54
                        Lst_Booty.Items.Add("imbue with spell ability ")
                    Case 55 To 57
                        Lst_Booty.Items.Add("inflict critical wounds")
                    Case 58 To 60
                        Lst_Booty.Items.Add("magic weapon, greater")
                    Case 61 To 62
                        Lst_Booty.Items.Add("nondetection")
                    Case 63 To 64
                        ' Planar ally appears under three strings in three tables. Planar ally,
                        ' lesser is here at 63 To 64, planar ally is at level 6 on 70 To 71, and
                        ' planar ally, greater is at level 8 on 57 To 60. Each of these strings
                        ' belongs to exactly one level, so the list text alone shows which table
                        ' added it, unlike snare or regenerate.
                        Lst_Booty.Items.Add("planar ally, lesser")
                    Case 65 To 67
                        Lst_Booty.Items.Add("poison")
                    Case 68 To 69
                        Lst_Booty.Items.Add("reincarnate")
                    Case 70 To 71
                        Lst_Booty.Items.Add("repel vermin")
                    Case 72 To 76
                        Lst_Booty.Items.Add("restoration")
                    Case 77 To 78
                        Lst_Booty.Items.Add("rusting grasp")
                    Case 79 To 81
                        Lst_Booty.Items.Add("sending")
                    Case 82 To 85
                        ' Spell immunity is the only 4-value band at level 4. Spell immunity,
                        ' greater at level 8 also holds 4 values (73 To 76). A roll of 81 still
                        ' gives sending, and 86 moves on to spike stones.
                        Lst_Booty.Items.Add("spell immunity")
                    Case 86 To 87
                        Lst_Booty.Items.Add("spike stones")
                    Case 88 To 90
                        Lst_Booty.Items.Add("summon monster IV")
                    Case 91 To 93
                        Lst_Booty.Items.Add("summon nature’s ally IV")
                    Case 94 To 98
                        Lst_Booty.Items.Add("tongues")
                    Case 99 To 100
                        Lst_Booty.Items.Add("tree stride")
                End Select
            ' Level 5 has 37 spells. Six take 1 value, seven take 2, eighteen take 3, five take 4
            ' and cure light wounds, mass takes 6: 6 + 14 + 54 + 20 + 6 = 100. Three-value bands
            ' make up most of this table, while the level 1 to 3 tables are mostly two-value
            ' bands.
            Case 5 'Cleric, Druid (5)
                ' At level 5, cure light wounds, mass holds 6 values (25 To 30). Awaken, commune,
                ' commune with nature, mark of justice, symbol of pain and symbol of sleep hold
                ' one value each.
                Select Case intRnd100
                    Case 1 To 3
                        Lst_Booty.Items.Add("animal growth")
                    Case 4 To 5
                        Lst_Booty.Items.Add("atonement")
                    Case 6
                        Lst_Booty.Items.Add("awaken")
                    Case 7 To 9
                        Lst_Booty.Items.Add("baleful polymorph")
                    ' Break enchantment also appears in the level 4 table at 10 To 11. Here it
                    ' gets 4 values (10 To 13), so the same name has different odds depending on
                    ' intLevel.
                    Case 10 To 13
                        Lst_Booty.Items.Add("break enchantment")
                    Case 14 To 16
                        Lst_Booty.Items.Add("call lightning storm")
                    Case 17 To 20
                        Lst_Booty.Items.Add("command, greater")
                    ' Commune at 21 and commune with nature at 22 are adjacent one-value bands. A
                    ' roll of 21 gives commune, 22 gives commune with nature, and 23 starts
                    ' control winds. The two names share a prefix, so a search for names starting
                    ' with commune matches both.
                    Case 21
                        Lst_Booty.Items.Add("commune")
                    Case 22
                        Lst_Booty.Items.Add("commune with nature")
                    Case 23 To 24
                        Lst_Booty.Items.Add("control winds")
                    ' Cure light wounds, mass is a separate string from cure light wounds at level
                    ' 1. A search for the exact text tells them apart, but a search by prefix does
                    ' not. The same pairing holds for inflict light wounds, mass at 47 To 49 and
                    ' inflict light wounds at level 1.
                    Case 25 To 30
                        Lst_Booty.Items.Add("cure light wounds, mass")
                    Case 31 To 34
                        Lst_Booty.Items.Add("dispel chaos/evil/good/law")
                    Case 35 To 38
                        Lst_Booty.Items.Add("disrupting weapon")
                    Case 39 To 41
                        Lst_Booty.Items.Add("flame strike")
                    Case 42 To 43
                        Lst_Booty.Items.Add("hallow")
                    Case 44 To 46
                        Lst_Booty.Items.Add("ice storm")
                    Case 47 To 49
                        Lst_Booty.Items.Add("inflict light wounds, mass")
                    Case 50 To 52
                        Lst_Booty.Items.Add("insect plague")
                    Case 53
                        Lst_Booty.Items.Add("mark of justice")
                    Case 54 To 56
                        Lst_Booty.Items.Add("plane shift")
                    Case 57 To 58
                        Lst_Booty.Items.Add("raise dead")
                    Case 59 To 61
                        Lst_Booty.Items.Add("righteous might")
                    Case 62 To 63
                        Lst_Booty.Items.Add("scrying")
                    Case 64 To 66
                        Lst_Booty.Items.Add("slay living")
                    Case 67 To 69
                        Lst_Booty.Items.Add("spell resistance ")
                    Case 70 To 71
                        Lst_Booty.Items.Add("stoneskin")
                    Case 72 To 74
                        Lst_Booty.Items.Add("summon monster V ")
                    Case 75 To 77
                        Lst_Booty.Items.Add("summon nature’s ally V ")
                    Case 78
                        ' Symbol spells are spread over four tables in narrow bands. Symbol of
                        ' pain and symbol of sleep take one value each here. Symbol of fear and
                        ' symbol of persuasion take one each at level 6, and symbol of stunning
                        ' and symbol of weakness one each at level 7. Symbol of death and symbol
                        ' of insanity take two each at level 8.
                        Lst_Booty.Items.Add("symbol of pain")
                    Case 79
                        Lst_Booty.Items.Add("symbol of sleep")
                    Case 80 To 82
                        Lst_Booty.Items.Add("transmute mud to rock ")
                    Case 83 To 85
                        Lst_Booty.Items.Add("transmute rock to mud ")
                    Case 86 To 89
                        Lst_Booty.Items.Add("true seeing")
                    Case 90 To 91
                        Lst_Booty.Items.Add("unhallow")
                    Case 92 To 94
                        Lst_Booty.Items.Add("wall of fire")
                    Case 95 To 97
                        Lst_Booty.Items.Add("wall of stone")
                    Case 98 To 100
                        Lst_Booty.Items.Add("wall of thorns")
                End Select
            ' Level 6 has 36 spells. Seven take 1 value, planar ally alone takes 2, twenty-one
            ' take 3, and seven take 4: 7 + 2 + 63 + 28 = 100. Six of the seven 4-value bands are
            ' mass or greater versions of lower-level spells.
            Case 6 'Cleric, Druid (6)
                ' At level 6, no spell holds more than 4 values, for example dispel magic, greater
                ' at 30 To 33. Seven spells hold a single value, from Create undead at 25 to
                ' symbol of persuasion at 88.
                Select Case intRnd100
                    Case 1 To 3
                        Lst_Booty.Items.Add("animate objects")
                    Case 4 To 6
                        Lst_Booty.Items.Add("antilife shell")
                    Case 7 To 9
                        Lst_Booty.Items.Add("banishment")
                    Case 10 To 13
                        Lst_Booty.Items.Add("bear’s endurance, mass")
                    Case 14 To 16
                        Lst_Booty.Items.Add("blade barrier")
                    Case 17 To 20
                        Lst_Booty.Items.Add("bull’s strength, mass")
                    Case 21 To 24
                        Lst_Booty.Items.Add("cat’s grace, mass")
                    Case 25
                        Lst_Booty.Items.Add("Create undead")
                    Case 26 To 29
                        Lst_Booty.Items.Add("cure moderate wounds, mass")
                    Case 30 To 33
                        Lst_Booty.Items.Add("dispel magic, greater")
                    Case 34 To 37
                        Lst_Booty.Items.Add("eagle’s splendor, mass")
                    Case 38 To 40
                        Lst_Booty.Items.Add("find the path")
                    Case 41 To 43
                        Lst_Booty.Items.Add("fire seeds")
                    ' Forbiddance, geas/quest and glyph of warding, greater fill 44, 45 and 46,
                    ' one value each. They sit between fire seeds (41 To 43) and harm (47 To 49).
                    ' Any Rnd() from 0.44 up to just under 0.45 gives 45, and therefore
                    ' geas/quest.
                    Case 44
                        Lst_Booty.Items.Add("forbiddance")
                    Case 45
                        Lst_Booty.Items.Add("geas/quest")
                    Case 46
                        Lst_Booty.Items.Add("glyph of warding, greater")
                    Case 47 To 49
                        Lst_Booty.Items.Add("harm")
                    Case 50 To 52
                        Lst_Booty.Items.Add("heal")
                    Case 53 To 55
                        Lst_Booty.Items.Add("heroes’ feast")
                    Case 56 To 58
                        Lst_Booty.Items.Add("inflict moderate wounds, mass")
                    Case 59 To 61
                        Lst_Booty.Items.Add("ironwood")
                    Case 62
                        Lst_Booty.Items.Add("liveoak")
                    Case 63 To 65
                        Lst_Booty.Items.Add("move earth")
                    Case 66 To 69
                        Lst_Booty.Items.Add("owl’s wisdom, mass")
                    Case 70 To 71
                        Lst_Booty.Items.Add("planar ally")
                    Case 72 To 74
                        Lst_Booty.Items.Add("repel wood")
                    Case 75 To 77
                        Lst_Booty.Items.Add("spellstaff")
                    Case 78 To 80
                        Lst_Booty.Items.Add("stone tell")
                    Case 81 To 83
                        Lst_Booty.Items.Add("summon monster VI ")
                    Case 84 To 86
                        Lst_Booty.Items.Add("summon nature’s ally VI  ")
                    Case 87
                        Lst_Booty.Items.Add("symbol of fear")
                    Case 88
                        Lst_Booty.Items.Add("symbol of persuasion ")
                    Case 89 To 91
                        Lst_Booty.Items.Add("transport via plants  ")
                    Case 92 To 94
                        Lst_Booty.Items.Add("undeath to death ")
                    Case 95 To 97
                        Lst_Booty.Items.Add("wind walk")
                    Case 98 To 100
                        Lst_Booty.Items.Add("word of recall")
                End Select
            ' Level 7 has 24 spells and leans on five-value bands. Thirteen take 5, five take 4,
            ' word of chaos takes 3, two take 2, two take 1 and cure serious wounds, mass takes 6:
            ' 65 + 20 + 3 + 4 + 2 + 6 = 100.
            Case 7 'Cleric, Druid (7)
                ' At level 7, cure serious wounds, mass holds 6 values (22 To 27). Symbol of
                ' stunning (91) and symbol of weakness (92) hold one each.
                Select Case intRnd100
                    Case 1 To 5
                        Lst_Booty.Items.Add("animate plants")
                    Case 6 To 9
                        Lst_Booty.Items.Add("blasphemy")
                    Case 10 To 14
                        Lst_Booty.Items.Add("changestaff")
                    Case 15 To 16
                        Lst_Booty.Items.Add("control weather")
                    Case 17 To 21
                        Lst_Booty.Items.Add("creeping doom")
                    Case 22 To 27
                        Lst_Booty.Items.Add("cure serious wounds, mass")
                    Case 28 To 32
                        Lst_Booty.Items.Add("destruction")
                    Case 33 To 36
                        Lst_Booty.Items.Add("dictum")
                    Case 37 To 41
                        Lst_Booty.Items.Add("ethereal jaunt")
                    Case 42 To 45
                        Lst_Booty.Items.Add("holy word")
                    Case 46 To 50
                        Lst_Booty.Items.Add("inflict serious wounds, mass  ")
                    Case 51 To 55
                        Lst_Booty.Items.Add("refuge")
                    Case 56 To 60
                        Lst_Booty.Items.Add("regenerate")
                    Case 61 To 65
                        Lst_Booty.Items.Add("repulsion")
                    Case 66 To 69
                        Lst_Booty.Items.Add("restoration, greater")
                    Case 70 To 71
                        ' Resurrection holds only 70 and 71, the same 2 values as control weather.
                        ' True resurrection at level 9 is a different string with its own single
                        ' value, so the two never share a band.
                        Lst_Booty.Items.Add("resurrection")
                    Case 72 To 76
                        Lst_Booty.Items.Add("scrying, greater")
                    Case 77 To 81
                        Lst_Booty.Items.Add("summon monster VII")
                    Case 82 To 85
                        Lst_Booty.Items.Add("summon nature’s ally VII")
                    Case 86 To 90
                        Lst_Booty.Items.Add("sunbeam")
                    Case 91
                        Lst_Booty.Items.Add("symbol of stunning ")
                    Case 92
                        Lst_Booty.Items.Add("symbol of weakness ")
                    Case 93 To 97
                        Lst_Booty.Items.Add("transmute metal to wood ")
                    Case 98 To 100
                        Lst_Booty.Items.Add("word of chaos")
                End Select
            ' Level 8 has 25 spells and, like level 4, no single-value band. Twelve take 4 values,
            ' five take 3, four take 5, the two symbols take 2 each, antimagic field takes 6 and
            ' cure critical wounds, mass takes 7: 48 + 15 + 20 + 4 + 6 + 7 = 100.
            Case 8 'Cleric,Druid (8)
                ' At level 8, cure critical wounds, mass is the widest band at 7 values (21 To
                ' 27), followed by antimagic field at 6 (5 To 10).
                Select Case intRnd100
                    Case 1 To 4
                        Lst_Booty.Items.Add("animal shapes")
                    Case 5 To 10
                        Lst_Booty.Items.Add("antimagic field")
                    Case 11 To 13
                        ' Cloak of chaos, holy aura, shield of law and unholy aura hold 3 values
                        ' each, so each of the four comes up on 3 rolls in 100 at this level.
                        Lst_Booty.Items.Add("cloak of chaos")
                    Case 14 To 17
                        Lst_Booty.Items.Add("control plants")
                    Case 18 To 20
                        Lst_Booty.Items.Add("create greater undead")
                    Case 21 To 27
                        Lst_Booty.Items.Add("cure critical wounds, mass ")
                    Case 28 To 32
                        Lst_Booty.Items.Add("dimensional lock")
                    Case 33 To 36
                        Lst_Booty.Items.Add("discern location")
                    Case 37 To 41
                        Lst_Booty.Items.Add("earthquake")
                    Case 42 To 45
                        Lst_Booty.Items.Add("finger of death")
                    Case 46 To 49
                        Lst_Booty.Items.Add("fire storm")
                    Case 50 To 52
                        Lst_Booty.Items.Add("holy aura")
                    Case 53 To 56
                        Lst_Booty.Items.Add("inflict critical wounds, mass  ")
                    Case 57 To 60
                        Lst_Booty.Items.Add("planar ally, greater")
                    Case 61 To 65
                        Lst_Booty.Items.Add("repel metal or stone")
                    Case 66 To 69
                        Lst_Booty.Items.Add("reverse gravity")
                    Case 70 To 72
                        Lst_Booty.Items.Add("shield of law")
                    Case 73 To 76
                        Lst_Booty.Items.Add("spell immunity, greater")
                    Case 77 To 80
                        Lst_Booty.Items.Add("summon monster VIII")
                    Case 81 To 84
                        Lst_Booty.Items.Add("summon nature’s ally VIII")
                    Case 85 To 89
                        Lst_Booty.Items.Add("sunburst")
                    Case 90 To 91
                        Lst_Booty.Items.Add("symbol of death ")
                    Case 92 To 93
                        Lst_Booty.Items.Add("symbol of insanity ")
                    Case 94 To 96
                        Lst_Booty.Items.Add("unholy aura ")
                    Case 97 To 100
                        Lst_Booty.Items.Add("whirlwind")
                End Select
            ' Level 9 has 19 spells, fewer than any level but 0, so most of its bands are wide.
            ' Ten take 6 values, shambler and soul bind take 5, antipathy and sympathy take 4, and
            ' astral projection takes 3. With miracle at 2, implosion at 7, heal, mass at 9 and
            ' true resurrection at 1, the total is 60 + 10 + 8 + 3 + 2 + 7 + 9 + 1 = 100.
            Case 9 'Cleric, Druid(9)
                ' Level 9 is the most uneven table. Heal, mass holds 9 values (38 To 46) and
                ' implosion holds 7 (47 To 53). Miracle holds 2 (54 To 55), and true resurrection
                ' holds only the top value, 100.
                Select Case intRnd100
                    Case 1 To 4
                        Lst_Booty.Items.Add("antipathy")
                    Case 5 To 7
                        Lst_Booty.Items.Add("astral projection ")
                    Case 8 To 13
                        Lst_Booty.Items.Add("elemental swarm")
                    Case 14 To 19
                        Lst_Booty.Items.Add("energy drain")
                    Case 20 To 25
                        Lst_Booty.Items.Add("etherealness")
                    Case 26 To 31
                        Lst_Booty.Items.Add("foresight")
                    Case 32 To 37
                        Lst_Booty.Items.Add("gate")
                    Case 38 To 46
                        Lst_Booty.Items.Add("heal, mass")
                    Case 47 To 53
                        Lst_Booty.Items.Add("implosion")
                    Case 54 To 55
                        Lst_Booty.Items.Add("miracle")
                    ' Regenerate also appears in the level 7 table at 56 To 60 (5 values). Here it
                    ' has 56 To 61 (6 values).
                    Case 56 To 61
                        Lst_Booty.Items.Add("regenerate")
                    Case 62 To 66
                        Lst_Booty.Items.Add("shambler")
                    Case 67 To 72
                        Lst_Booty.Items.Add("shapechange")
                    Case 73 To 77
                        Lst_Booty.Items.Add("soul bind")
                    Case 78 To 83
                        Lst_Booty.Items.Add("storm of vengeance ")
                    Case 84 To 89
                        Lst_Booty.Items.Add("summon monster IX ")
                    Case 90 To 95
                        Lst_Booty.Items.Add("summon nature’s ally IX ")
                    ' Sympathy at 96 To 99 has the same width as antipathy at 1 To 4, 4 values
                    ' each, but the two sit at opposite ends of the table.
                    Case 96 To 99
                        Lst_Booty.Items.Add("sympathy")
                    ' A roll of 100 needs Rnd() of at least 0.99. For example, 0.995 × 100 + 1 =
                    ' 100.5, which Int turns into 100 and true resurrection. A Rnd() of 0.989
                    ' gives 99.9, which becomes 99 and adds sympathy instead.
                    Case 100
                        Lst_Booty.Items.Add("true resurrection")
                End Select
        End Select
    End Sub

End Class
