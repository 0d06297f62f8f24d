Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds at most one arcane scroll spell name to Lst_Booty for the given spell level. Each level
    ''' 0 to 9 has its own table on a 1 to 100 roll. The width of a range is that spell's chance out
    ''' of 100. A level outside 0 to 9 matches no Case, so the list is left unchanged.
    ''' </summary>
    Private Sub DoScrollsArcane(ByVal strclass As String, ByVal intNumber As Integer, ByVal intLevel As Integer)
        ' Rnd() gives a Single from 0 up to but not including 1, so the sum is a Single from 1 up
        ' to just under 101, and Int drops the fraction to give a whole number from 1 to 100.
        ' Storing it in an Integer converts it implicitly, which Option Strict On would reject.
        ' Rnd() = 0.4237 gives 43.37 and 0.4260 gives 43.60, both a roll of 43. Each call takes
        ' the next value from the shared Rnd sequence.
        Dim intDice As Integer = Int((Rnd() * 100) + 1)

        ' The roll is made once before the level is chosen. Every level then reads the same
        ' intDice, and only one inner table runs per call.
        Select Case intLevel

            'LEVEL 0
            Case 0
                ' Level 0 table. Detect Magic (18 To 24) and Resistance (88 To 94) are each 7 in
                ' 100, the most likely results here. Know Direction (43 To 44) is 2 in 100.
                Select Case intDice
                    ' Select Case tests these ranges from the top and runs only the first one that
                    ' holds intDice. In this table the ranges run from 1 to 100 with no gap and no
                    ' overlap, so every roll adds exactly one name. A roll of 3 stops here. A roll
                    ' of 5 fails 1 To 4 and is caught by 5 To 8 below.
                    Case 1 To 4
                        ' Items.Add stores the string exactly as written. Any later lookup or
                        ' comparison against list items sees this exact text, case and spacing
                        ' included.
                        Lst_Booty.Items.Add("Acid Splash")
                    Case 5 To 8
                        Lst_Booty.Items.Add("Arcane Mark")
                    Case 9 To 13
                        Lst_Booty.Items.Add("Dancing Lights")
                    Case 14 To 17
                        Lst_Booty.Items.Add("Daze")
                    ' Detect Magic owns 18 To 24 because 17 belongs to Daze and 25 to Detect
                    ' Poison. Widening this range by one value means narrowing a neighbour by one.
                    ' Otherwise two ranges overlap and the one written first takes the shared
                    ' roll, or a gap opens and that roll matches no Case, so nothing is added to
                    ' the list.
                    Case 18 To 24
                        Lst_Booty.Items.Add("Detect Magic")
                    Case 25 To 28
                        Lst_Booty.Items.Add("Detect Poison")
                    Case 29 To 32
                        Lst_Booty.Items.Add("Disrupt Undead")
                    Case 33 To 37
                        Lst_Booty.Items.Add("Flare")
                    Case 38 To 42
                        Lst_Booty.Items.Add("Ghost Sound")
                    ' A Rnd() value of 0.425 gives 42.5 plus 1, or 43.5, and 0.435 gives 44.5. Int
                    ' cuts these to 43 and 44, so Rnd() values in about the band from 0.42 to 0.44
                    ' land on this two-value range.
                    Case 43 To 44
                        Lst_Booty.Items.Add("Know Direction")
                    ' Both bounds of a Case a To b range are inclusive. A roll of exactly 50 still
                    ' adds Light, and 51 passes on to Lullaby. That gives Light six values and a 6
                    ' in 100 chance.
                    Case 45 To 50
                        Lst_Booty.Items.Add("Light")
                    Case 51 To 52
                        Lst_Booty.Items.Add("Lullaby")
                    Case 53 To 57
                        Lst_Booty.Items.Add("Mage Hand")
                    Case 58 To 62
                        Lst_Booty.Items.Add("Mending")
                    Case 63 To 67
                        Lst_Booty.Items.Add("Message")
                    Case 68 To 72
                        Lst_Booty.Items.Add("Open/Close")
                    Case 73 To 77
                        Lst_Booty.Items.Add("Prestidigitation")
                    Case 78 To 81
                        Lst_Booty.Items.Add("Ray of Frost")
                    Case 82 To 87
                        Lst_Booty.Items.Add("Read Magic")
                    Case 88 To 94
                        Lst_Booty.Items.Add("Resistance")
                    Case 95 To 96
                        Lst_Booty.Items.Add("Summon Instrument")
                    ' Touch of Fatigue closes the table at 100, the highest roll the formula can
                    ' produce. A Rnd() value of 0.996 gives 99.6 plus 1, or 100.6, which Int turns
                    ' into 100, so it lands in this range.
                    Case 97 To 100
                        Lst_Booty.Items.Add("Touch of Fatigue")
                End Select

                'LEVEL1
            Case 1
                ' Level 1 table. The ranges vary from a single value to eight values. For example,
                ' Lesser Confusion (20) is 1 in 100 and Alarm (1 To 3) is 3 in 100.
                Select Case intDice
                    ' The level 1 table starts again at 1 with its own 43 ranges and ends at
                    ' Ventriloquism on 99 To 100, with no gap in between, so each roll again adds
                    ' one name. The same roll means different spells at different levels: 3 is
                    ' Acid Splash at level 0 but Alarm here, because only the branch that matches
                    ' intLevel runs.
                    Case 1 To 3
                        Lst_Booty.Items.Add("Alarm")
                    Case 4 To 5
                        Lst_Booty.Items.Add("Animate Rope")
                    Case 6 To 7
                        Lst_Booty.Items.Add("Burning Hands")
                    Case 8 To 9
                        Lst_Booty.Items.Add("Cause Fear")
                    Case 10 To 12
                        Lst_Booty.Items.Add("Charm Person")
                    Case 13 To 14
                        Lst_Booty.Items.Add("Chill Touch")
                    Case 15 To 16
                        Lst_Booty.Items.Add("Color Spray")
                    Case 17 To 19
                        Lst_Booty.Items.Add("Comprehend Languages")
                    ' A Case that holds one value matches only when intDice equals it exactly. A
                    ' roll of 20 adds Lesser Confusion, and 19 falls back to Comprehend Languages
                    ' in 17 To 19 above.
                    Case 20
                        Lst_Booty.Items.Add("Lesser Confusion")
                    ' Each cure wounds name from level 1 to level 6 sits on a single value at its
                    ' level: 21 here and at level 2, 7 at level 3, 18 at level 4, 20 at level 5
                    ' and 30 at level 6. Each is therefore 1 in 100 at its level. Their
                    ' capitalisation and word order differ from table to table.
                    Case 21
                        Lst_Booty.Items.Add("Cure Light Wounds")
                    Case 22 To 24
                        Lst_Booty.Items.Add("Detect Secret Doors")
                    Case 25 To 26
                        Lst_Booty.Items.Add("Detect Undead")
                    Case 27 To 29
                        ' The level 2 table adds this same text, "Disguise Self", for rolls 30 To
                        ' 31. A list entry that reads Disguise Self therefore does not show which
                        ' level produced it. It is 3 in 100 when level 1 is asked for and 2 in 100
                        ' at level 2.
                        Lst_Booty.Items.Add("Disguise Self")
                    Case 30 To 32
                        Lst_Booty.Items.Add("Endure Elements")
                    Case 33 To 35
                        ' Enlarge Person and Reduce Person at this level have mass forms at level
                        ' 4, written in lowercase as "enlarge person, mass" and "reduce person,
                        ' mass". The single and mass names differ in case as well as in wording.
                        Lst_Booty.Items.Add("Enlarge Person")
                    Case 36 To 37
                        Lst_Booty.Items.Add("Erase")
                    Case 38 To 40
                        Lst_Booty.Items.Add("Expeditious Retreat")
                    ' Feather Fall holds only 41, so it is 1 in 100. A roll of 40 stays with
                    ' Expeditious Retreat in 38 To 40, and 42 moves on to Grease.
                    Case 41
                        Lst_Booty.Items.Add("Feather Fall")
                    Case 42 To 43
                        Lst_Booty.Items.Add("Grease")
                    Case 44 To 45
                        Lst_Booty.Items.Add("Hold Portal")
                    Case 46 To 47
                        Lst_Booty.Items.Add("Hypnotism")
                    Case 48 To 49
                        Lst_Booty.Items.Add("Identify")
                    Case 50 To 51
                        Lst_Booty.Items.Add("Jump")
                    Case 52 To 54
                        Lst_Booty.Items.Add("Mage Armour")
                    Case 55 To 56
                        Lst_Booty.Items.Add("Magic Missile")
                    Case 57 To 59
                        Lst_Booty.Items.Add("Magic Weapon")
                    Case 60 To 62
                        Lst_Booty.Items.Add("Mount")
                    Case 63 To 64
                        Lst_Booty.Items.Add("Magic Aura")
                    Case 65 To 66
                        Lst_Booty.Items.Add("Obscuring Mist")
                    ' This eight-value range makes this the most likely level 1 result at 8 in
                    ' 100. Changing its bounds shifts the odds of the entries on either side
                    ' unless their ranges change to match.
                    Case 67 To 74
                        ' The word in brackets is part of the list text itself. The code adds this
                        ' string as written and puts no alignment in its place. The level 3 entry
                        ' "Magic Circle vs (alignment)" follows the same pattern, with the word in
                        ' lowercase.
                        Lst_Booty.Items.Add("Protection from (Alignment)")
                    Case 75 To 76
                        Lst_Booty.Items.Add("Ray of Enfeedbement")
                    Case 77 To 78
                        Lst_Booty.Items.Add("Reduce Person")
                    Case 79 To 80
                        Lst_Booty.Items.Add("Remove Fear")
                    Case 81 To 82
                        Lst_Booty.Items.Add("Shield")
                    Case 83 To 84
                        Lst_Booty.Items.Add("Shocking Grasp")
                    Case 85 To 86
                        Lst_Booty.Items.Add("Silent Image")
                    Case 87 To 88
                        Lst_Booty.Items.Add("Sleep")
                    Case 89 To 90
                        ' A Summon Monster name appears at every level from 1 to 9, with a Roman
                        ' numeral equal to the level. The level 1 to 3 forms are capitalised, from
                        ' level 4 on they are lowercase, and from level 5 on they also end in a
                        ' space. The texts therefore differ in more than the numeral.
                        Lst_Booty.Items.Add("Summon Monster I")
                    Case 91 To 93
                        Lst_Booty.Items.Add("Floating Disk")
                    Case 94 To 95
                        Lst_Booty.Items.Add("True Strike")
                    ' Undetectable Alignment holds only 96, so it is 1 in 100. A roll of 95 stays
                    ' with True Strike in 94 To 95, and 97 moves on to Unseen Servant.
                    Case 96
                        Lst_Booty.Items.Add("Undetectable Alignment")
                    Case 97 To 98
                        Lst_Booty.Items.Add("Unseen Servant")
                    ' Ventriloquism ends level 1 at 100, so a roll of 99 or 100 lands here. A
                    ' Rnd() value of 0.985 gives 98.5 plus 1, or 99.5, an intDice of 99.
                    Case 99 To 100
                        Lst_Booty.Items.Add("Ventriloquism")
                End Select

                'LEVEL 2
            Case 2
                ' Level 2 table. Many entries here hold a single value and so are 1 in 100 each,
                ' e.g. Animal Messenger (1) and Whispering Wind (100). Bear's Endurance (4 To 6)
                ' is 3 in 100.
                Select Case intDice
                    ' Level 2 splits the hundred values among 58 ranges, more than any other
                    ' table. No range here is wider than three values, and like every table it
                    ' runs from 1 to 100 with no gap, so each roll adds one name.
                    Case 1
                        Lst_Booty.Items.Add("Animal Messenger")
                    Case 2
                        Lst_Booty.Items.Add("Animal Trance")
                    Case 3
                        Lst_Booty.Items.Add("Arcane Hook")
                    Case 4 To 6
                        ' This level writes the apostrophe as a straight quote. From level 5 up
                        ' the names use a curly apostrophe, so "Bear's Endurance" here and "bear’s
                        ' endurance, mass" at level 6 differ in that character as well as in case.
                        Lst_Booty.Items.Add("Bear's Endurance")
                    Case 7 To 8
                        Lst_Booty.Items.Add("Blindness/Deafness")
                    Case 9 To 10
                        Lst_Booty.Items.Add("Blur")
                    Case 11 To 13
                        ' Bulls Strength and Eagles Splendor are added without an apostrophe.
                        ' Bear's Endurance, Cat's Grace, Fox's Cunning and Owl's Wisdom at this
                        ' level carry a straight one. Text that looks these names up must match
                        ' each form as written.
                        Lst_Booty.Items.Add("Bulls Strength")
                    Case 14
                        Lst_Booty.Items.Add("Calm Emotions")
                    Case 15 To 17
                        Lst_Booty.Items.Add("Cat's Grace")
                    Case 18 To 19
                        Lst_Booty.Items.Add("Command Undead")
                    Case 20
                        Lst_Booty.Items.Add("Continual Flame")
                    Case 21
                        Lst_Booty.Items.Add("Cure Moderate Wounds")
                    Case 22
                        Lst_Booty.Items.Add("Darkness")
                    Case 23 To 25
                        ' Dark Vision is written as two words and takes 23 To 25. A roll of 22 is
                        ' Darkness and 26 is Daze Monster.
                        Lst_Booty.Items.Add("Dark Vision")
                    Case 26
                        Lst_Booty.Items.Add("Daze Monster")
                    Case 27
                        Lst_Booty.Items.Add("Delay Poison")
                    Case 28 To 29
                        Lst_Booty.Items.Add("Detect Thoughts")
                    Case 30 To 31
                        Lst_Booty.Items.Add("Disguise Self")
                    Case 32 To 34
                        Lst_Booty.Items.Add("Eagles Splendor")
                    Case 35
                        Lst_Booty.Items.Add("Enthrall")
                    Case 36 To 37
                        Lst_Booty.Items.Add("False Fire")
                    Case 38 To 39
                        Lst_Booty.Items.Add("Flaming Sphere")
                    Case 40
                        Lst_Booty.Items.Add("Fog")
                    Case 41 To 43
                        Lst_Booty.Items.Add("Fox's Cunning")
                    Case 44
                        Lst_Booty.Items.Add("Ghoul Touch")
                    Case 45 To 46
                        Lst_Booty.Items.Add("Glitter Dust")
                    Case 47
                        Lst_Booty.Items.Add("Gust of Wind")
                    Case 48 To 49
                        Lst_Booty.Items.Add("Hypnotic Pattern")
                    Case 50 To 52
                        ' Invisibility takes 50 To 52. Level 3 adds "Invisibility Sphere", level 4
                        ' "invisibility, greater" and level 7 "invisibility, mass " with a
                        ' trailing space, so none of the four strings compares equal to another.
                        Lst_Booty.Items.Add("Invisibility")
                    Case 53 To 55
                        Lst_Booty.Items.Add("Knock")
                    Case 56
                        Lst_Booty.Items.Add("Phantom Trap")
                    Case 57 To 58
                        Lst_Booty.Items.Add("Levitate")
                    Case 59
                        Lst_Booty.Items.Add("Locate Object")
                    Case 60
                        Lst_Booty.Items.Add("Magic Mouth")
                    Case 61 To 62
                        Lst_Booty.Items.Add("Acid Arrow")
                    Case 63
                        Lst_Booty.Items.Add("Minor Image")
                    Case 64 To 65
                        Lst_Booty.Items.Add("Mirror Image")
                    Case 66
                        Lst_Booty.Items.Add("Misdirection")
                    Case 67
                        Lst_Booty.Items.Add("Obscure Object")
                    Case 68 To 70
                        Lst_Booty.Items.Add("Owl's Wisdom")
                    Case 71 To 73
                        Lst_Booty.Items.Add("Protection from Arrows")
                    Case 74 To 75
                        Lst_Booty.Items.Add("Pyrotechnics")
                    Case 76 To 78
                        Lst_Booty.Items.Add("Resist Energy")
                    Case 79
                        Lst_Booty.Items.Add("Rope Trick")
                    Case 80
                        Lst_Booty.Items.Add("Scare")
                    Case 81 To 82
                        Lst_Booty.Items.Add("Scorching Ray")
                    Case 83 To 85
                        Lst_Booty.Items.Add("See Invisibility")
                    Case 86
                        Lst_Booty.Items.Add("Shatter")
                    Case 87
                        Lst_Booty.Items.Add("Silence")
                    Case 88
                        Lst_Booty.Items.Add("Sound Burst")
                    Case 89
                        Lst_Booty.Items.Add("Spectral Hand")
                    Case 90 To 91
                        Lst_Booty.Items.Add("Spider Climb")
                    Case 92 To 93
                        Lst_Booty.Items.Add("Summon Monster II")
                    Case 94 To 95
                        Lst_Booty.Items.Add("Summon Swarm")
                    Case 96
                        Lst_Booty.Items.Add("Hideous Laughter")
                    Case 97
                        Lst_Booty.Items.Add("Touch of Idiocy")
                    Case 98 To 99
                        Lst_Booty.Items.Add("Web")
                    Case 100
                        ' Whispering Wind closes level 2 on 100 alone, the top of the roll range.
                        ' A roll of 99 stays with Web in 98 To 99.
                        Lst_Booty.Items.Add("Whispering Wind")
                End Select

                'LEVEL 3
            Case 3
                ' Level 3 table. Magic Circle vs (alignment) at 52 To 59 is the widest range, 8 in
                ' 100. Single-value entries such as Glibness (30) are 1 in 100.
                Select Case intDice
                    ' The level 3 table has 47 ranges, from Arcane Sight at 1 To 2 through Wind
                    ' Wall at 99 To 100, again with no gap, so any roll from 1 to 100 adds one
                    ' name.
                    Case 1 To 2
                        Lst_Booty.Items.Add("Arcane Sight")
                    Case 3 To 4
                        Lst_Booty.Items.Add("Blink")
                    Case 5 To 6
                        Lst_Booty.Items.Add("Clairaudience/Clairvoyance")
                    Case 7
                        Lst_Booty.Items.Add("Cure Serious Wounds")
                    Case 8 To 10
                        Lst_Booty.Items.Add("Daylight")
                    Case 11 To 12
                        Lst_Booty.Items.Add("Deep Slumber")
                    Case 13 To 15
                        ' Dispel Magic holds three values here, 3 in 100. The greater form is
                        ' added at level 5 as "dispel magic, greater" on 24 To 26, which is 3 in
                        ' 100, and at level 6 on 34 To 37, which is 4 in 100.
                        Lst_Booty.Items.Add("Dispel Magic")
                    Case 16 To 17
                        Lst_Booty.Items.Add("Displacement")
                    Case 18
                        Lst_Booty.Items.Add("Explosive Runes")
                    Case 19 To 20
                        Lst_Booty.Items.Add("Fireball")
                    Case 21 To 22
                        Lst_Booty.Items.Add("Flame Arrow")
                    Case 23 To 25
                        Lst_Booty.Items.Add("Fly")
                    Case 26 To 27
                        Lst_Booty.Items.Add("Gaseous Form")
                    Case 28 To 29
                        Lst_Booty.Items.Add("Gentle Repose")
                    Case 30
                        Lst_Booty.Items.Add("Glibness")
                    Case 31
                        Lst_Booty.Items.Add("Good Hope")
                    Case 32 To 33
                        Lst_Booty.Items.Add("Undead Halt")
                    Case 34 To 36
                        Lst_Booty.Items.Add("Haste")
                    Case 37 To 38
                        Lst_Booty.Items.Add("Heroism")
                    Case 39 To 40
                        Lst_Booty.Items.Add("Hold Person")
                    Case 41
                        Lst_Booty.Items.Add("Illusory Script")
                    Case 42 To 44
                        Lst_Booty.Items.Add("Invisibility Sphere")
                    Case 45 To 47
                        Lst_Booty.Items.Add("Keen Edge")
                    Case 48 To 49
                        Lst_Booty.Items.Add("Tiny Hut")
                    Case 50 To 51
                        Lst_Booty.Items.Add("Lightning Bolt")
                    Case 52 To 59
                        ' Rolls 52 through 59 all land here. A Rnd() value of 0.555 gives 55.5
                        ' plus 1, or 56.5, an intDice of 56, and this Case catches it. A roll of
                        ' 51 is Lightning Bolt and 60 is Greater Magic Weapon.
                        Lst_Booty.Items.Add("Magic Circle vs (alignment)")
                    Case 60 To 62
                        Lst_Booty.Items.Add("Greater Magic Weapon")
                    Case 63 To 64
                        Lst_Booty.Items.Add("Major Image")
                    Case 65 To 66
                        Lst_Booty.Items.Add("Nondetection")
                    Case 67 To 68
                        Lst_Booty.Items.Add("Phantom Steed")
                    Case 69 To 71
                        ' Protection From Energy writes From with a capital F. Protection from
                        ' Arrows at level 2 and Protection from (Alignment) at level 1 use a
                        ' lowercase from, so an exact text match must follow each spelling.
                        Lst_Booty.Items.Add("Protection From Energy")
                    Case 72 To 73
                        Lst_Booty.Items.Add("Rage")
                    Case 74 To 75
                        Lst_Booty.Items.Add("Ray of Exhaustion")
                    Case 76
                        Lst_Booty.Items.Add("Sculpt Sound")
                    Case 77
                        Lst_Booty.Items.Add("Secret Page")
                    Case 78
                        Lst_Booty.Items.Add("Sepia Snake Sigil")
                    Case 79
                        Lst_Booty.Items.Add("Shrink Item")
                    Case 80 To 81
                        Lst_Booty.Items.Add("Sleet Storm")
                    Case 82 To 83
                        Lst_Booty.Items.Add("Slow")
                    Case 84
                        Lst_Booty.Items.Add("Speak with Animals")
                    Case 85 To 86
                        Lst_Booty.Items.Add("Stinking Cloud")
                    Case 87 To 88
                        Lst_Booty.Items.Add("Suggestion")
                    Case 89 To 90
                        Lst_Booty.Items.Add("Summon Monster III")
                    Case 91 To 93
                        Lst_Booty.Items.Add("Tongues")
                    Case 94 To 95
                        Lst_Booty.Items.Add("Vampiric Touch")
                    Case 96 To 98
                        Lst_Booty.Items.Add("Water Breathing")
                    Case 99 To 100
                        ' Wind Wall takes the last two values. Together with Arcane Sight at 1 To
                        ' 2, it keeps both ends of the level 3 table covered, so the lowest and
                        ' the highest possible rolls each add a name.
                        Lst_Booty.Items.Add("Wind Wall")
                End Select

                'LEVEL 4
            Case 4
                ' Level 4 table. Only Animate Dead, Cure critical wounds, Detect scrying and
                ' Locate Creature start with a capital. The other names are lowercase, and some of
                ' them end in a space.
                Select Case intDice
                    ' The level 4 table has 48 ranges, running from Animate Dead at 1 To 2 to zone
                    ' of silence at 100 with no gap, so every roll from 1 to 100 again adds one
                    ' name.
                    Case 1 To 2
                        Lst_Booty.Items.Add("Animate Dead")
                    Case 3 To 5
                        ' Three values (3 To 5) give arcane eye a 3 in 100 chance. Dimension door
                        ' (20 To 23) has four values and is 4 in 100.
                        Lst_Booty.Items.Add("arcane eye")
                    Case 6 To 7
                        ' This string ends in a space, so the list item text is "bestow curse "
                        ' with the space kept.
                        Lst_Booty.Items.Add("bestow curse ")
                    Case 8 To 10
                        ' This name also ends in a space, "charm monster ". The level 8 mass form
                        ' is "charm monster, mass ", so the two share the leading words but differ
                        ' after them.
                        Lst_Booty.Items.Add("charm monster ")
                    Case 11 To 13
                        Lst_Booty.Items.Add("confusion")
                    Case 14 To 15
                        Lst_Booty.Items.Add("contagion")
                    Case 16 To 17
                        Lst_Booty.Items.Add("crushing despair")
                    Case 18
                        Lst_Booty.Items.Add("Cure critical wounds")
                    Case 19
                        Lst_Booty.Items.Add("Detect scrying")
                    Case 20 To 23
                        Lst_Booty.Items.Add("dimension door")
                    Case 24 To 26
                        Lst_Booty.Items.Add("dimensional anchor")
                    Case 27 To 28
                        Lst_Booty.Items.Add("enervation")
                    Case 29 To 30
                        ' Level 4 writes its mass forms as the base name, a comma and mass, with
                        ' no trailing space. Level 6 uses the same pattern but adds a trailing
                        ' space to each, as in "suggestion, mass ".
                        Lst_Booty.Items.Add("enlarge person, mass")
                    Case 31 To 32
                        Lst_Booty.Items.Add("black tentacles")
                    Case 33 To 34
                        Lst_Booty.Items.Add("fear")
                    Case 35 To 37
                        Lst_Booty.Items.Add("fire shield")
                    Case 38 To 39
                        Lst_Booty.Items.Add("fire trap")
                    Case 40 To 42
                        Lst_Booty.Items.Add("freedom of movement")
                    Case 43
                        ' geas, lesser holds 43 alone. The level 6 table adds "geas/quest "
                        ' instead, with a slash and a trailing space, so the two levels never
                        ' produce the same text.
                        Lst_Booty.Items.Add("geas, lesser")
                    Case 44 To 46
                        ' globe of invulnerability is added here with no trailing space. At level
                        ' 6 it is added for rolls 50 To 52 as "globe of invulnerability " with
                        ' one, so the same spell gives two different list strings depending on the
                        ' level.
                        Lst_Booty.Items.Add("globe of invulnerability")
                    Case 47 To 48
                        Lst_Booty.Items.Add("hallucinatory terrain")
                    Case 49 To 50
                        Lst_Booty.Items.Add("ice storm")
                    Case 51 To 52
                        Lst_Booty.Items.Add("illusory wall")
                    Case 53 To 55
                        Lst_Booty.Items.Add("invisibility, greater")
                    Case 56 To 57
                        Lst_Booty.Items.Add("secure shelter")
                    Case 58
                        Lst_Booty.Items.Add("Locate Creature")
                    Case 59 To 60
                        Lst_Booty.Items.Add("minor creation")
                    Case 61
                        Lst_Booty.Items.Add("modify memory")
                    Case 62
                        Lst_Booty.Items.Add("neutralize poison")
                    Case 63 To 64
                        Lst_Booty.Items.Add("resilient sphere")
                    Case 65 To 66
                        Lst_Booty.Items.Add("phantasmal killer")
                    Case 67 To 68
                        Lst_Booty.Items.Add("polymorph")
                    Case 69 To 70
                        Lst_Booty.Items.Add("rainbow pattern")
                    Case 71
                        Lst_Booty.Items.Add("mnemonic enhancer")
                    Case 72 To 73
                        Lst_Booty.Items.Add("reduce person, mass")
                    Case 74 To 76
                        Lst_Booty.Items.Add("remove curse")
                    Case 77
                        Lst_Booty.Items.Add("repel vermin")
                    Case 78 To 79
                        ' scrying holds 78 To 79 here, 2 in 100. The level 7 form is "scrying,
                        ' greater " on 68 To 70, which holds three values and ends in a space.
                        Lst_Booty.Items.Add("scrying")
                    Case 80 To 81
                        Lst_Booty.Items.Add("shadow conjuration")
                    Case 82 To 83
                        Lst_Booty.Items.Add("shout")
                    Case 84 To 85
                        Lst_Booty.Items.Add("solid fog")
                    Case 86
                        Lst_Booty.Items.Add("speak with plants")
                    Case 87 To 88
                        Lst_Booty.Items.Add("stone shape")
                    Case 89 To 91
                        ' stoneskin holds 89 To 91, three values. A Rnd() value of 0.895 gives
                        ' 89.5 plus 1, or 90.5, an intDice of 90, which lands here.
                        Lst_Booty.Items.Add("stoneskin")
                    Case 92 To 93
                        Lst_Booty.Items.Add("summon monster IV")
                    Case 94 To 96
                        Lst_Booty.Items.Add("wall of fire")
                    Case 97 To 99
                        Lst_Booty.Items.Add("wall of ice")
                    Case 100
                        ' Only a roll of exactly 100 reaches zone of silence. A Rnd() value of
                        ' 0.995 gives 100.5 and lands here, while 0.989 gives 99.9, an intDice of
                        ' 99, which lands on wall of ice at 97 To 99.
                        Lst_Booty.Items.Add("zone of silence")
                End Select

                'LEVEL 5
            Case 5
                ' Level 5 table. Teleport (84 To 88) is the widest range, 5 in 100. Hold monster
                ' (36 To 39) and overland flight (54 To 57) are each 4 in 100.
                Select Case intDice
                    ' The level 5 table has 46 ranges, from animal growth at 1 To 2 to waves of
                    ' fatigue at 99 To 100, with no gap. Only Mass cure light wounds starts with a
                    ' capital. Five names end in a space: baleful polymorph, interposing hand,
                    ' blight, cone of cold and summon monster V.
                    Case 1 To 2
                        Lst_Booty.Items.Add("animal growth")
                    Case 3 To 5
                        Lst_Booty.Items.Add("baleful polymorph ")
                    Case 6 To 7
                        Lst_Booty.Items.Add("interposing hand ")
                    Case 8 To 9
                        Lst_Booty.Items.Add("blight ")
                    Case 10 To 12
                        Lst_Booty.Items.Add("break enchantment")
                    Case 13 To 14
                        Lst_Booty.Items.Add("cloudkill")
                    Case 15 To 17
                        Lst_Booty.Items.Add("cone of cold ")
                    Case 18 To 19
                        Lst_Booty.Items.Add("contact other plane")
                    Case 20
                        ' Mass is placed first and capitalised here. The level 6 mass names put
                        ' mass last after a comma, as in "cure moderate wounds, mass ", so the
                        ' mass forms at the two levels share neither a common start nor a common
                        ' end.
                        Lst_Booty.Items.Add("Mass cure light wounds")
                    Case 21 To 23
                        Lst_Booty.Items.Add("dismissal")
                    Case 24 To 26
                        Lst_Booty.Items.Add("dispel magic, greater")
                    Case 27 To 28
                        Lst_Booty.Items.Add("dominate person")
                    Case 29
                        Lst_Booty.Items.Add("dream")
                    Case 30 To 31
                        Lst_Booty.Items.Add("fabricate")
                    Case 32 To 33
                        Lst_Booty.Items.Add("false vision")
                    Case 34 To 35
                        Lst_Booty.Items.Add("feeblemind")
                    Case 36 To 39
                        ' hold monster covers four values, so a roll of 36, 37, 38 or 39 adds it.
                        ' The level 9 form "hold monster, mass " holds 37 To 40, a range shifted
                        ' up by one from this one.
                        Lst_Booty.Items.Add("hold monster")
                    Case 40
                        Lst_Booty.Items.Add("secret chest")
                    Case 41
                        Lst_Booty.Items.Add("magic jar")
                    Case 42 To 43
                        Lst_Booty.Items.Add("major creation")
                    Case 44 To 45
                        Lst_Booty.Items.Add("mind fog")
                    Case 46 To 47
                        Lst_Booty.Items.Add("mirage arcana")
                    Case 48 To 49
                        ' The apostrophe in this name is the curly character ’, not a straight
                        ' quote. Text searches for these level 5 to 9 names must use the same
                        ' character.
                        Lst_Booty.Items.Add("mage’s faithful hound")
                    Case 50 To 51
                        ' The mage’s names here, at level 6 (lucubration), at level 7 (magnificent
                        ' mansion and sword) and at level 9 (disjunction) all begin with the same
                        ' text, using the same curly apostrophe as the line above. That makes six
                        ' names that share the prefix mage’s.
                        Lst_Booty.Items.Add("mage’s private sanctum")
                    Case 52 To 53
                        Lst_Booty.Items.Add("nightmare")
                    Case 54 To 57
                        Lst_Booty.Items.Add("overland flight")
                    Case 58 To 60
                        Lst_Booty.Items.Add("passwall")
                    Case 61
                        Lst_Booty.Items.Add("permanency")
                    Case 62 To 63
                        Lst_Booty.Items.Add("persistent image")
                    Case 64 To 65
                        Lst_Booty.Items.Add("planar binding, lesser")
                    Case 66 To 67
                        Lst_Booty.Items.Add("prying eyes")
                    Case 68 To 69
                        Lst_Booty.Items.Add("telepathic bond")
                    Case 70 To 71
                        Lst_Booty.Items.Add("seeming")
                    Case 72 To 74
                        Lst_Booty.Items.Add("sending")
                    Case 75 To 76
                        Lst_Booty.Items.Add("shadow evocation")
                    Case 77
                        Lst_Booty.Items.Add("song of discord")
                    Case 78 To 79
                        Lst_Booty.Items.Add("summon monster V ")
                    Case 80
                        ' Each symbol name holds a single value: pain 80 and sleep 81 here, fear
                        ' 86 and persuasion 87 at level 6, stunning 86 and weakness 87 at level 7,
                        ' and death 91 and insanity 92 at level 8. Each is 1 in 100. From level 6
                        ' up the symbol names carry a trailing space, and these two do not.
                        Lst_Booty.Items.Add("symbol of pain")
                    Case 81
                        Lst_Booty.Items.Add("symbol of sleep")
                    Case 82 To 83
                        Lst_Booty.Items.Add("telekinesis")
                    Case 84 To 88
                        ' teleport takes five values, 84 To 88. A Rnd() value of 0.855 gives 85.5
                        ' plus 1, or 86.5, an intDice of 86, which lands here. Level 7 adds
                        ' "teleport object " and "teleport, greater ", and level 9 adds
                        ' "teleportation circle ", each a separate string.
                        Lst_Booty.Items.Add("teleport")
                    Case 89 To 90
                        Lst_Booty.Items.Add("transmute mud to rock")
                    Case 91 To 92
                        Lst_Booty.Items.Add("transmute rock to mud")
                    Case 93 To 95
                        Lst_Booty.Items.Add("wall of force")
                    Case 96 To 98
                        Lst_Booty.Items.Add("wall of stone")
                    Case 99 To 100
                        ' waves of fatigue holds 99 To 100 here. The level 7 name waves of
                        ' exhaustion holds 98 To 100, one value wider, and ends in a trailing
                        ' space.
                        Lst_Booty.Items.Add("waves of fatigue")
                End Select

                'LEVEL 6
            Case 6
                ' Level 6 table. Almost every name here ends in a space; only acid fog and analyze
                ' dweomer do not. Dispel magic, greater (34 To 37) is 4 in 100.
                Select Case intDice
                    ' The level 6 table has 48 ranges, from acid fog at 1 To 2 to wall of iron at
                    ' 98 To 100, with no gap, so each roll adds one name.
                    Case 1 To 2
                        Lst_Booty.Items.Add("acid fog")
                    Case 3 To 5
                        Lst_Booty.Items.Add("analyze dweomer")
                    Case 6
                        Lst_Booty.Items.Add("animate objects ")
                    Case 7 To 9
                        Lst_Booty.Items.Add("antimagic field ")
                    Case 10 To 12
                        Lst_Booty.Items.Add("bear’s endurance, mass ")
                    Case 13 To 14
                        Lst_Booty.Items.Add("forceful hand ")
                    Case 15 To 17
                        ' bull’s strength, mass carries a curly apostrophe. The level 2 name Bulls
                        ' Strength has no apostrophe at all, so the two differ by more than the
                        ' mass suffix.
                        Lst_Booty.Items.Add("bull’s strength, mass ")
                    Case 18 To 20
                        Lst_Booty.Items.Add("cat’s grace, mass ")
                    Case 21 To 23
                        Lst_Booty.Items.Add("chain lightning ")
                    Case 24 To 25
                        Lst_Booty.Items.Add("circle of death ")
                    Case 26
                        Lst_Booty.Items.Add("contingency ")
                    Case 27 To 28
                        Lst_Booty.Items.Add("control water ")
                    Case 29
                        Lst_Booty.Items.Add("create undead ")
                    Case 30
                        Lst_Booty.Items.Add("cure moderate wounds, mass ")
                    Case 31 To 33
                        Lst_Booty.Items.Add("disintegrate ")
                    Case 34 To 37
                        ' The level 5 table adds "dispel magic, greater" with no trailing space.
                        ' This level adds "dispel magic, greater " with one, so the two list items
                        ' do not compare equal as strings.
                        Lst_Booty.Items.Add("dispel magic, greater ")
                    Case 38 To 40
                        Lst_Booty.Items.Add("eagle’s splendor, mass ")
                    Case 41 To 42
                        Lst_Booty.Items.Add("eyebite ")
                    Case 43
                        Lst_Booty.Items.Add("find the path ")
                    Case 44 To 45
                        Lst_Booty.Items.Add("flesh to stone ")
                    Case 46 To 48
                        Lst_Booty.Items.Add("fox’s cunning, mass ")
                    Case 49
                        Lst_Booty.Items.Add("geas/quest ")
                    Case 50 To 52
                        Lst_Booty.Items.Add("globe of invulnerability ")
                    Case 53
                        Lst_Booty.Items.Add("guards and wards ")
                    Case 54
                        ' heroes’ feast holds 54 alone and places the curly apostrophe after the
                        ' s. It is 1 in 100 at this level. A roll of 53 is guards and wards, and
                        ' 55 is heroism, greater.
                        Lst_Booty.Items.Add("heroes’ feast ")
                    Case 55 To 56
                        Lst_Booty.Items.Add("heroism, greater ")
                    Case 57
                        Lst_Booty.Items.Add("legend lore ")
                    Case 58 To 59
                        Lst_Booty.Items.Add("mislead ")
                    Case 60
                        ' mage’s lucubration holds only 60, 1 in 100. Unlike the level 5 mage’s
                        ' names, its text ends in a space.
                        Lst_Booty.Items.Add("mage’s lucubration ")
                    Case 61 To 62
                        Lst_Booty.Items.Add("move earth ")
                    Case 63 To 64
                        Lst_Booty.Items.Add("freezing sphere ")
                    Case 65 To 67
                        Lst_Booty.Items.Add("owl’s wisdom, mass ")
                    Case 68 To 69
                        Lst_Booty.Items.Add("permanent image ")
                    Case 70 To 71
                        Lst_Booty.Items.Add("planar binding ")
                    Case 72 To 73
                        Lst_Booty.Items.Add("programmed image ")
                    Case 74 To 75
                        Lst_Booty.Items.Add("repulsion ")
                    Case 76 To 78
                        Lst_Booty.Items.Add("shadow walk ")
                    Case 79 To 81
                        Lst_Booty.Items.Add("stone to flesh ")
                    Case 82 To 83
                        Lst_Booty.Items.Add("suggestion, mass ")
                    Case 84 To 85
                        Lst_Booty.Items.Add("summon monster VI ")
                    Case 86
                        Lst_Booty.Items.Add("symbol of fear ")
                    Case 87
                        Lst_Booty.Items.Add("symbol of persuasion ")
                    Case 88
                        Lst_Booty.Items.Add("sympathetic vibration ")
                    Case 89 To 90
                        Lst_Booty.Items.Add("transformation ")
                    Case 91 To 93
                        Lst_Booty.Items.Add("true seeing ")
                    Case 94 To 95
                        Lst_Booty.Items.Add("undeath to death ")
                    Case 96 To 97
                        Lst_Booty.Items.Add("veil ")
                    Case 98 To 100
                        ' wall of iron takes the last three values, 98 To 100. The walls at lower
                        ' levels, wall of fire and wall of ice at level 4 and wall of force and
                        ' wall of stone at level 5, are added without a trailing space, and this
                        ' one has one.
                        Lst_Booty.Items.Add("wall of iron ")
                End Select

                'LEVEL 7
            Case 7
                ' Level 7 table. Teleport, greater (91 To 95) is the widest range at 5 in 100.
                ' Banishment, ethereal jaunt, hold person, mass, invisibility, mass and prismatic
                ' spray are 4 in 100 each.
                Select Case intDice
                    ' The level 7 table has 35 ranges, from arcane sight, greater at 1 To 3 to
                    ' waves of exhaustion at 98 To 100, with no gap. Its ranges run from one value
                    ' (wish, simulacrum) up to five (teleport, greater).
                    Case 1 To 3
                        Lst_Booty.Items.Add("arcane sight, greater ")
                    Case 4 To 7
                        Lst_Booty.Items.Add("banishment ")
                    Case 8 To 10
                        Lst_Booty.Items.Add("grasping hand ")
                    Case 11 To 13
                        Lst_Booty.Items.Add("control undead ")
                    Case 14 To 16
                        Lst_Booty.Items.Add("control weather ")
                    Case 17 To 19
                        Lst_Booty.Items.Add("delayed blast fireball ")
                    Case 20 To 21
                        Lst_Booty.Items.Add("instant summons ")
                    Case 22 To 25
                        Lst_Booty.Items.Add("ethereal jaunt ")
                    Case 26 To 28
                        Lst_Booty.Items.Add("finger of death ")
                    Case 29 To 31
                        Lst_Booty.Items.Add("Forcecage")
                    Case 32 To 35
                        Lst_Booty.Items.Add("hold person, mass ")
                    Case 36 To 38
                        Lst_Booty.Items.Add("insanity ")
                    Case 39 To 42
                        Lst_Booty.Items.Add("invisibility, mass ")
                    ' A single value, so this is 1 in 100 at level 7. This entry carries a
                    ' trailing space, while the level 9 entry at 100 does not. The two are
                    ' different strings in the list.
                    Case 43
                        Lst_Booty.Items.Add("wish ")
                    Case 44 To 45
                        Lst_Booty.Items.Add("mage’s magnificent mansion ")
                    Case 46 To 48
                        Lst_Booty.Items.Add("mage’s sword ")
                    Case 49 To 51
                        Lst_Booty.Items.Add("phase door ")
                    Case 52 To 54
                        Lst_Booty.Items.Add("plane shift ")
                    Case 55 To 57
                        Lst_Booty.Items.Add("power word blind ")
                    Case 58 To 61
                        Lst_Booty.Items.Add("prismatic spray ")
                    Case 62 To 64
                        Lst_Booty.Items.Add("project image ")
                    Case 65 To 67
                        Lst_Booty.Items.Add("reverse gravity ")
                    Case 68 To 70
                        Lst_Booty.Items.Add("scrying, greater ")
                    Case 71 To 73
                        Lst_Booty.Items.Add("sequester ")
                    Case 74 To 76
                        Lst_Booty.Items.Add("shadow conjuration, greater ")
                    Case 77
                        ' Forcecage and simulacrum are the only level 7 names without a trailing
                        ' space.
                        Lst_Booty.Items.Add("simulacrum")
                    Case 78 To 80
                        Lst_Booty.Items.Add("spell turning ")
                    Case 81 To 82
                        Lst_Booty.Items.Add("statue ")
                    Case 83 To 85
                        Lst_Booty.Items.Add("summon monster VII ")
                    Case 86
                        Lst_Booty.Items.Add("symbol of stunning ")
                    Case 87
                        Lst_Booty.Items.Add("symbol of weakness ")
                    Case 88 To 90
                        Lst_Booty.Items.Add("teleport object ")
                    Case 91 To 95
                        ' teleport, greater takes 91 To 95, the same five-value width as teleport
                        ' at level 5. A Rnd() value of 0.925 gives 92.5 plus 1, or 93.5, an
                        ' intDice of 93, which lands here.
                        Lst_Booty.Items.Add("teleport, greater ")
                    Case 96 To 97
                        Lst_Booty.Items.Add("vision ")
                    Case 98 To 100
                        ' waves of exhaustion closes level 7 at 98 To 100. Rolls of 96 and 97 stay
                        ' with vision just above.
                        Lst_Booty.Items.Add("waves of exhaustion ")
                End Select

                'LEVEL 8
            Case 8
                ' Level 8 table. Every name here ends in a space. Charm monster, mass, discern
                ' location, telekinetic sphere, protection from spells and temporal stasis are 4
                ' in 100 each. Clone, symbol of death and symbol of insanity are 1 in 100 each.
                Select Case intDice
                    ' The level 8 table has 35 ranges, from antipathy at 1 To 2 to trap the soul
                    ' at 99 To 100, with no gap. All its names are lowercase apart from the Roman
                    ' numeral in summon monster VIII.
                    Case 1 To 2
                        Lst_Booty.Items.Add("antipathy ")
                    Case 3 To 5
                        Lst_Booty.Items.Add("clenched fist ")
                    Case 6 To 8
                        Lst_Booty.Items.Add("binding ")
                    Case 9 To 12
                        ' charm monster, mass holds 9 To 12, four values, so a roll of 8 is
                        ' binding and 13 is clone.
                        Lst_Booty.Items.Add("charm monster, mass ")
                    Case 13
                        ' clone holds 13 alone, 1 in 100. A Rnd() value of 0.125 gives 12.5 plus
                        ' 1, or 13.5, an intDice of 13, which lands here.
                        Lst_Booty.Items.Add("clone ")
                    Case 14 To 16
                        Lst_Booty.Items.Add("create greater undead ")
                    Case 17 To 19
                        Lst_Booty.Items.Add("demand ")
                    Case 20 To 22
                        Lst_Booty.Items.Add("dimensional lock ")
                    Case 23 To 26
                        Lst_Booty.Items.Add("discern location ")
                    Case 27 To 29
                        Lst_Booty.Items.Add("horrid wilting ")
                    Case 30 To 32
                        Lst_Booty.Items.Add("incendiary cloud ")
                    Case 33 To 35
                        Lst_Booty.Items.Add("iron body ")
                    Case 36 To 38
                        Lst_Booty.Items.Add("maze ")
                    Case 39 To 41
                        Lst_Booty.Items.Add("mind blank ")
                    Case 42 To 44
                        Lst_Booty.Items.Add("moment of prescience ")
                    Case 45 To 48
                        ' telekinetic sphere takes 45 To 48. The level 5 name telekinesis at 82 To
                        ' 83 is a separate string with no trailing space.
                        Lst_Booty.Items.Add("telekinetic sphere ")
                    Case 49 To 51
                        Lst_Booty.Items.Add("irresistible dance ")
                    Case 52 To 54
                        Lst_Booty.Items.Add("planar binding, greater ")
                    Case 55 To 57
                        Lst_Booty.Items.Add("polar ray ")
                    Case 58 To 60
                        Lst_Booty.Items.Add("polymorph any object ")
                    Case 61 To 63
                        Lst_Booty.Items.Add("power word stun ")
                    Case 64 To 66
                        Lst_Booty.Items.Add("prismatic wall ")
                    Case 67 To 70
                        Lst_Booty.Items.Add("protection from spells ")
                    Case 71 To 73
                        Lst_Booty.Items.Add("prying eyes, greater ")
                    Case 74 To 76
                        Lst_Booty.Items.Add("scintillating pattern ")
                    Case 77 To 78
                        Lst_Booty.Items.Add("screen ")
                    Case 79 To 81
                        Lst_Booty.Items.Add("shadow evocation, greater ")
                    Case 82 To 84
                        Lst_Booty.Items.Add("shout, greater ")
                    Case 85 To 87
                        Lst_Booty.Items.Add("summon monster VIII ")
                    Case 88 To 90
                        Lst_Booty.Items.Add("sunburst ")
                    Case 91
                        Lst_Booty.Items.Add("symbol of death ")
                    Case 92
                        Lst_Booty.Items.Add("symbol of insanity ")
                    Case 93 To 94
                        Lst_Booty.Items.Add("sympathy ")
                    Case 95 To 98
                        Lst_Booty.Items.Add("temporal stasis ")
                    Case 99 To 100
                        ' trap the soul ends level 8 at 99 To 100. A Rnd() value of 0.985 gives
                        ' 99.5, an intDice of 99, which lands here, while 95 To 98 above belongs
                        ' to temporal stasis.
                        Lst_Booty.Items.Add("trap the soul ")
                End Select

                'LEVEL 9
            Case 9
                ' Level 9 table. Freedom (26 To 31) and shapechange (71 To 76) are each 6 in 100,
                ' the widest ranges here. Every name except the one at 100 ends in a space.
                Select Case intDice
                    ' Level 9 has the fewest ranges, 24, so its entries are wider. Every range
                    ' except wish at 100 is three to six values wide, and the ranges run from 1 to
                    ' 100 with no gap.
                    Case 1 To 3
                        Lst_Booty.Items.Add("astral projection ")
                    Case 4 To 7
                        Lst_Booty.Items.Add("crushing hand ")
                    Case 8 To 12
                        Lst_Booty.Items.Add("dominate monster ")
                    Case 13 To 16
                        Lst_Booty.Items.Add("energy drain ")
                    Case 17 To 21
                        Lst_Booty.Items.Add("etherealness ")
                    Case 22 To 25
                        Lst_Booty.Items.Add("foresight ")
                    Case 26 To 31
                        ' freedom takes six values, 26 To 31. A Rnd() value of 0.285 gives 28.5
                        ' plus 1, or 29.5, an intDice of 29, which lands here. A roll of 25 is
                        ' foresight and 32 is gate.
                        Lst_Booty.Items.Add("freedom ")
                    Case 32 To 36
                        Lst_Booty.Items.Add("gate ")
                    Case 37 To 40
                        Lst_Booty.Items.Add("hold monster, mass ")
                    Case 41 To 44
                        Lst_Booty.Items.Add("imprisonment ")
                    Case 45 To 49
                        Lst_Booty.Items.Add("meteor swarm ")
                    Case 50 To 53
                        ' mage’s disjunction holds 50 To 53, four values, and ends in a space. It
                        ' is the only mage’s name at this level.
                        Lst_Booty.Items.Add("mage’s disjunction ")
                    Case 54 To 58
                        Lst_Booty.Items.Add("power word kill ")
                    Case 59 To 62
                        Lst_Booty.Items.Add("prismatic sphere ")
                    Case 63 To 66
                        Lst_Booty.Items.Add("refuge ")
                    Case 67 To 70
                        Lst_Booty.Items.Add("shades ")
                    Case 71 To 76
                        Lst_Booty.Items.Add("shapechange ")
                    Case 77 To 79
                        Lst_Booty.Items.Add("soul bind ")
                    Case 80 To 83
                        ' summon monster IX completes the Summon Monster names, one per level from
                        ' 1 to 9. It holds 80 To 83, four values, the widest range any Summon
                        ' Monster name gets.
                        Lst_Booty.Items.Add("summon monster IX ")
                    Case 84 To 86
                        Lst_Booty.Items.Add("teleportation circle ")
                    Case 87 To 91
                        Lst_Booty.Items.Add("time stop ")
                    Case 92 To 95
                        Lst_Booty.Items.Add("wail of the banshee ")
                    Case 96 To 99
                        ' weird takes 96 To 99 and stops one short of the top, leaving 100 to
                        ' wish. A Rnd() value of 0.985 gives 99.5 plus 1, or 100.5? No: it gives
                        ' 98.5 plus 1, or 99.5, an intDice of 99, which still lands here.
                        Lst_Booty.Items.Add("weird ")
                    ' Only a roll of exactly 100 reaches this entry, 1 in 100 at this level. Its
                    ' text is "wish" with no trailing space.
                    Case 100
                        Lst_Booty.Items.Add("wish")
                End Select

        End Select

    End Sub

End Class
