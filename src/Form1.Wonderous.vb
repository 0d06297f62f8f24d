Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Sub "

    ''' <summary>
    ''' Adds one random wondrous item from the table named by strclass to Lst_Booty, followed by a
    ''' separator line. This only happens when Check_Wonderous is ticked. strclass is compared with
    ''' = against the exact literals "Minor", "Medium" and "Major". A value that matches none of
    ''' them adds no item, but it still adds the separator. The method reads and changes form
    ''' controls, so it has to run on the thread that owns the form, as Windows Forms requires.
    ''' </summary>
    Private Sub DoWonderous(ByVal strclass As String)

        ' rndnum holds the roll as an Integer so the Select Case blocks below compare whole
        ' numbers. Int has already dropped the fraction, so CInt only changes the type. For
        ' example, the Single 43.0 becomes the Integer 43, and CInt's own rounding of halves never
        ' comes into play. The variable is local, so each call gets a fresh roll, and two calls in
        ' a row, such as DoWonderous("Minor") twice, give two separate draws.
        Dim rndnum As Integer

        ' This returns before the roll, so an unticked box adds nothing to the list, not even the
        ' separator. It also does not call Rnd. That leaves the random sequence exactly where it
        ' was for any other roll that uses Rnd afterwards.
        If Not Check_Wonderous.Checked Then
            Exit Sub
        End If

        ' Rnd returns a Single from 0 up to but not including 1, so Rnd() * 100 + 1 runs from 1 up
        ' to just under 101, and Int drops the fraction to give a whole number from 1 to 100. For
        ' example, 0.4237 becomes 43.37 and then 43, 0.0 becomes 1, and 0.995 becomes 100.5 and
        ' then 100. Seeding is not done here, so the sequence Rnd follows depends on any Randomize
        ' call made before this method runs.
        rndnum = CInt(Int(Rnd() * 100 + 1))

        ' The three tables share the single rndnum rolled above. Each table must therefore cover
        ' exactly the values 1 to 100 that the roll can produce. If a table gains or loses
        ' entries, the roll range and the other two tables have to be kept in step. Otherwise some
        ' values add no item, or some items can never be rolled.
        If strclass = "Minor" Then
            ' Each value from 1 to 100 appears exactly once, so every entry has a 1 in 100 chance.
            ' No Case Else is needed as long as the roll stays within 1 to 100. Swapping two Case
            ' values changes which roll yields which item but not the odds. Giving an item a wider
            ' range, such as Case 1 To 3, makes it more likely and takes those values away from
            ' other entries.
            Select Case rndnum
                ' ListBox.Items.Add puts the new entry at the end of the list only while the
                ' list's Sorted property is off. If Sorted were turned on, each item and each
                ' "-----" line would be placed by text order instead. The separators would then
                ' group together and no longer sit between the results of separate calls.
                Case 1
                    ' Entries go into the list exactly as written, including any trailing spaces
                    ' some of them carry. Code that later searches Lst_Booty for an item by text
                    ' has to match these strings character for character.
                    Lst_Booty.Items.Add("Feather token, anchor")
                ' Select Case tests its Case clauses from the top and runs only the first one that
                ' matches. If a value were ever listed twice in a table, the later entry could
                ' never be chosen. If a value were dropped, that roll would add nothing, because
                ' no Case Else catches it, though the separator would still follow.
                Case 2
                    Lst_Booty.Items.Add("Universal solvent")
                Case 3
                    Lst_Booty.Items.Add("Elixir of love")
                Case 4
                    Lst_Booty.Items.Add("Unguent of timelessness ")
                Case 5
                    ' Feather tokens fill Cases 1, 5, 12, 13, 14 and 16 of this table. A Minor
                    ' roll therefore yields some feather token 6 times in 100. Code that treats
                    ' all of them alike has to account for the entry at Case 14 carrying a
                    ' trailing space.
                    Lst_Booty.Items.Add("Feather token, fan")
                Case 6
                    Lst_Booty.Items.Add("Dust of tracelessness")
                Case 7
                    ' Elixirs sit at Cases 3, 7, 8, 9, 10, 15 and 25, so 7 of the 100 Minor rolls
                    ' give an elixir. Moving any of these to a wider range, such as Case 7 To 8,
                    ' raises that item's odds and removes another entry from the table.
                    Lst_Booty.Items.Add("Elixir of hiding")
                Case 8
                    Lst_Booty.Items.Add("Elixir of sneaking")
                Case 9
                    Lst_Booty.Items.Add("Elixir of swimming")
                Case 10
                    Lst_Booty.Items.Add("Elixir of vision")
                Case 11
                    Lst_Booty.Items.Add("Silversheen")
                Case 12
                    Lst_Booty.Items.Add("Feather token, bird")
                Case 13
                    Lst_Booty.Items.Add("Feather token, tree")
                Case 14
                    Lst_Booty.Items.Add("Feather token, swan boat ")
                Case 15
                    Lst_Booty.Items.Add("Elixir of truth")
                Case 16
                    Lst_Booty.Items.Add("Feather token, whip")
                Case 17
                    Lst_Booty.Items.Add("Dust of dryness")
                Case 18
                    Lst_Booty.Items.Add("Bag of tricks, gray")
                Case 19
                    Lst_Booty.Items.Add("Hand of the mage")
                Case 20
                    ' Bracers of armor appear across all three tables. They are +1 and +2 at Minor
                    ' Cases 20 and 60, +3 to +5 at Medium Cases 16, 52 and 83, and +6 to +8 at
                    ' Major Cases 14, 28 and 51. Changing how one bonus level is rolled means
                    ' editing the table that holds it, and the rest of the series stays where it
                    ' is.
                    Lst_Booty.Items.Add("Bracers of armor +1")
                Case 21
                    Lst_Booty.Items.Add("Cloak of resistance +1 ")
                Case 22
                    ' Pearl of power entries are split by table too. Minor holds the 1st and 2nd
                    ' level at Cases 22 and 70. Medium holds the 3rd to 5th at Cases 20, 57 and
                    ' 86. Major holds the 6th to 9th and the two-spell version at Cases 19, 29,
                    ' 52, 61 and 55. Several of these strings end with a space and some do not, so
                    ' exact-text matches differ by table.
                    Lst_Booty.Items.Add("Pearl of power, 1st-level spell")
                Case 23
                    Lst_Booty.Items.Add("Phylactery of faithfulness")
                Case 24
                    Lst_Booty.Items.Add("Salve of slipperiness")
                Case 25
                    Lst_Booty.Items.Add("Elixir of fire breath")
                Case 26
                    Lst_Booty.Items.Add("Pipes of the sewers")
                Case 27
                    Lst_Booty.Items.Add("Dust of illusion")
                Case 28
                    Lst_Booty.Items.Add("Goggles of minute seeing")
                Case 29
                    Lst_Booty.Items.Add("Brooch of shielding")
                Case 30
                    Lst_Booty.Items.Add("Necklace of fireballs type I")
                Case 31
                    Lst_Booty.Items.Add("Dust of appearance")
                Case 32
                    Lst_Booty.Items.Add("Hat of disguise")
                Case 33
                    Lst_Booty.Items.Add("Pipes of sounding")
                Case 34
                    Lst_Booty.Items.Add("Efficient quiver")
                Case 35
                    Lst_Booty.Items.Add("Amulet of natural armor +1")
                Case 36
                    Lst_Booty.Items.Add("Handy haversack")
                Case 37
                    Lst_Booty.Items.Add("Horn of fog")
                Case 38
                    Lst_Booty.Items.Add("Elemental gem")
                Case 39
                    Lst_Booty.Items.Add("Robe of bones")
                Case 40
                    Lst_Booty.Items.Add("Sovereign glue")
                Case 41
                    Lst_Booty.Items.Add("Bag of holding type I")
                Case 42
                    Lst_Booty.Items.Add("Boots of elvenkind")
                Case 43
                    Lst_Booty.Items.Add("Boots of the winterlands")
                Case 44
                    Lst_Booty.Items.Add("Candle of truth")
                Case 45
                    Lst_Booty.Items.Add("Cloak of elvenkind")
                Case 46
                    Lst_Booty.Items.Add("Eyes of the eagle")
                Case 47
                    Lst_Booty.Items.Add("Scarab, golembane")
                Case 48
                    Lst_Booty.Items.Add("Necklace of fireballs type II")
                Case 49
                    Lst_Booty.Items.Add("Stone of alarm")
                Case 50
                    Lst_Booty.Items.Add("Bag of tricks, rust")
                Case 51
                    Lst_Booty.Items.Add("Bead of force ")
                Case 52
                    Lst_Booty.Items.Add("Chime of opening")
                Case 53
                    Lst_Booty.Items.Add("Horseshoes of speed")
                Case 54
                    Lst_Booty.Items.Add("Rope of climbing")
                Case 55
                    Lst_Booty.Items.Add("Dust of disappearance")
                Case 56
                    Lst_Booty.Items.Add("Lens of detection ")
                Case 57
                    ' The apostrophe in this string is the typographic right single quote, not the
                    ' plain keyboard one, and the string also ends with a space. A comparison
                    ' typed with a plain apostrophe will not match it. The Medium entry "Belt,
                    ' monk’s " at Case 39 uses the same character.
                    Lst_Booty.Items.Add("Vestment, druid’s ")
                Case 58
                    ' This string ends with two spaces, not one. Matching it after a
                    ' single-character trim, or against text with one trailing space, fails. Trim
                    ' removes both. The Medium entries at Cases 60, 78 and 99 also end with two
                    ' spaces.
                    Lst_Booty.Items.Add("Figurine of wondrous power, silver raven  ")
                Case 59
                    Lst_Booty.Items.Add("Amulet of health +2")
                Case 60
                    Lst_Booty.Items.Add("Bracers of armor +2")
                Case 61
                    Lst_Booty.Items.Add("Cloak of Charisma +2")
                Case 62
                    Lst_Booty.Items.Add("Cloak of resistance +2")
                Case 63
                    Lst_Booty.Items.Add("Gauntlets of ogre power")
                Case 64
                    Lst_Booty.Items.Add("Gloves of arrow snaring")
                Case 65
                    Lst_Booty.Items.Add("Gloves of Dexterity +2")
                Case 66
                    Lst_Booty.Items.Add("Headband of intellect +2")
                Case 67
                    Lst_Booty.Items.Add("Ioun stone, clear spindle")
                Case 68
                    Lst_Booty.Items.Add("Restorative ointment")
                Case 69
                    Lst_Booty.Items.Add("Marvelous pigments")
                Case 70
                    Lst_Booty.Items.Add("Pearl of power, 2nd-level spell")
                Case 71
                    Lst_Booty.Items.Add("Periapt of Wisdom +2 ")
                Case 72
                    Lst_Booty.Items.Add("Stone salve")
                Case 73
                    Lst_Booty.Items.Add("Necklace of fireballs type III")
                Case 74
                    Lst_Booty.Items.Add("Circlet of persuasion")
                Case 75
                    Lst_Booty.Items.Add("Slippers of spider climbing")
                Case 76
                    Lst_Booty.Items.Add("Incense of meditation")
                Case 77
                    Lst_Booty.Items.Add("Bag of holding type II")
                Case 78
                    Lst_Booty.Items.Add("Bracers of archery, lesser")
                Case 79
                    Lst_Booty.Items.Add("Ioun stone, dusty rose prism ")
                Case 80
                    Lst_Booty.Items.Add("Helm of comprehend languages and read magic")
                Case 81
                    Lst_Booty.Items.Add("Vest of escape")
                Case 82
                    Lst_Booty.Items.Add("Eversmoking bottle")
                Case 83
                    Lst_Booty.Items.Add("Sustaining spoon")
                Case 84
                    Lst_Booty.Items.Add("Necklace of fireballs type IV")
                Case 85
                    Lst_Booty.Items.Add("Boots of striding and springing")
                Case 86
                    Lst_Booty.Items.Add("Wind fan")
                Case 87
                    Lst_Booty.Items.Add("Necklace of fireballs type V")
                Case 88
                    Lst_Booty.Items.Add("Amulet of mighty fists +1")
                Case 89
                    Lst_Booty.Items.Add("Horseshoes of a zephyr")
                Case 90
                    Lst_Booty.Items.Add("Pipes of haunting")
                Case 91
                    Lst_Booty.Items.Add("Gloves of swimming and climbing")
                Case 92
                    Lst_Booty.Items.Add("Bag of tricks, tan")
                Case 93
                    ' This is the minor circlet. The major one is Medium Case 78, written as
                    ' "Circlet of blasting, major  " with two trailing spaces. A prefix search for
                    ' "Circlet of blasting" finds either, so code that must tell them apart has to
                    ' compare the part after the comma.
                    Lst_Booty.Items.Add("Circlet of blasting, minor")
                Case 94
                    Lst_Booty.Items.Add("Horn of goodness/evil")
                Case 95
                    Lst_Booty.Items.Add("Robe of useful items ")
                Case 96
                    Lst_Booty.Items.Add("Boat, folding ")
                Case 97
                    Lst_Booty.Items.Add("Cloak of the manta ray ")
                Case 98
                    Lst_Booty.Items.Add("Bottle of air ")
                Case 99
                    Lst_Booty.Items.Add("Bag of holding type III")
                Case 100
                    ' A roll of 100 needs Rnd to return at least 0.99, since 0.99 * 100 + 1 gives
                    ' 100.0. Any smaller value, such as 0.989, gives 99.9 and then 99. So this
                    ' last Case gets the same 1 in 100 share as the first.
                    Lst_Booty.Items.Add("Periapt of health")
            End Select
        End If
        ' This is a separate If, not an ElseIf. Because strclass cannot equal two different
        ' literals at once, at most one of the three blocks adds an item on any call. All three
        ' tests are still evaluated every time.
        If strclass = "Medium" Then
            ' No new roll is made for this table. The rndnum taken before the Minor block is
            ' reused, which is why only one Rnd call happens per call of the method. Worked
            ' example: Rnd returning 0.575 gives 58.5, then 58. Minor would add the silver raven
            ' figurine, Medium adds "Periapt of Wisdom +4 ", and Major would add "Robe of the
            ' archmagi ".
            Select Case rndnum
                ' The Medium table follows the same layout as the Minor one. There is one Case for
                ' each value from 1 to 100, and each adds one string. A roll of 43 adds the Case
                ' 43 entry here, just as it would in the other tables.
                Case 1
                    Lst_Booty.Items.Add("Boots of levitation")
                Case 2
                    Lst_Booty.Items.Add("Harp of charming")
                Case 3
                    Lst_Booty.Items.Add("Amulet of natural armor +2 ")
                Case 4
                    Lst_Booty.Items.Add("Golem manual, flesh")
                Case 5
                    Lst_Booty.Items.Add("Hand of glory ")
                Case 6
                    ' Ioun stones occupy Medium Cases 6 to 11, 28, 65, 69 and 70. A Medium roll
                    ' therefore yields an Ioun stone 10 times in 100, more than any other kind of
                    ' item in this table. Minor has two of them at Cases 67 and 79, and Major has
                    ' three at Cases 4, 5, 18 and 22.
                    Lst_Booty.Items.Add("Ioun stone, deep red sphere ")
                Case 7
                    Lst_Booty.Items.Add("Ioun stone, incandescent blue sphere ")
                Case 8
                    Lst_Booty.Items.Add("Ioun stone, pale blue rhomboid ")
                Case 9
                    Lst_Booty.Items.Add("Ioun stone, pink and green sphere ")
                Case 10
                    Lst_Booty.Items.Add("Ioun stone, pink rhomboid ")
                Case 11
                    Lst_Booty.Items.Add("Ioun stone, scarlet and blue sphere ")
                Case 12
                    Lst_Booty.Items.Add("Deck of illusions ")
                Case 13
                    Lst_Booty.Items.Add("Necklace of fireballs type VI ")
                Case 14
                    Lst_Booty.Items.Add("Candle of invocation ")
                Case 15
                    Lst_Booty.Items.Add("Necklace of fireballs type VII ")
                Case 16
                    Lst_Booty.Items.Add("Bracers of armor +3 ")
                Case 17
                    Lst_Booty.Items.Add("Cloak of resistance +3 ")
                Case 18
                    Lst_Booty.Items.Add("Decanter of endless water")
                Case 19
                    Lst_Booty.Items.Add("Necklace of adaptation")
                Case 20
                    Lst_Booty.Items.Add("Pearl of power, 3rd-level spell")
                Case 21
                    Lst_Booty.Items.Add("Talisman of the sphere ")
                Case 22
                    Lst_Booty.Items.Add("Figurine of wondrous power, serpentine owl")
                Case 23
                    ' "Strand of prayer beads" comes in three entries. The lesser one is here, the
                    ' plain one is at Medium Case 88, and the greater one is at Major Case 72. The
                    ' plain string is a prefix of the other two, so a StartsWith check on it
                    ' matches all three, while an equality check matches only Case 88.
                    Lst_Booty.Items.Add("Strand of prayer beads, lesser")
                Case 24
                    Lst_Booty.Items.Add("Bag of holding type IV")
                Case 25
                    Lst_Booty.Items.Add("Figurine of wondrous power, bronze griffon")
                Case 26
                    Lst_Booty.Items.Add("Figurine of wondrous power, ebony fly")
                Case 27
                    Lst_Booty.Items.Add("Glove of storing ")
                Case 28
                    Lst_Booty.Items.Add("Ioun stone, dark blue rhomboid ")
                Case 29
                    Lst_Booty.Items.Add("Stone horse, courser")
                Case 30
                    Lst_Booty.Items.Add("Cape of the mountebank")
                Case 31
                    Lst_Booty.Items.Add("Phylactery of undead turning ")
                Case 32
                    Lst_Booty.Items.Add("Gauntlet of rust ")
                Case 33
                    Lst_Booty.Items.Add("Boots of speed")
                Case 34
                    Lst_Booty.Items.Add("Goggles of night")
                Case 35
                    Lst_Booty.Items.Add("Golem manual, clay")
                Case 36
                    Lst_Booty.Items.Add("Medallion of thoughts")
                Case 37
                    Lst_Booty.Items.Add("Pipes of pain")
                Case 38
                    Lst_Booty.Items.Add("Blessed book")
                Case 39
                    Lst_Booty.Items.Add("Belt, monk’s ")
                Case 40
                    Lst_Booty.Items.Add("Gem of brightness")
                Case 41
                    Lst_Booty.Items.Add("Lyre of building")
                Case 42
                    Lst_Booty.Items.Add("Cloak of arachnida")
                Case 43
                    Lst_Booty.Items.Add("Stone horse, destrier ")
                Case 44
                    Lst_Booty.Items.Add("Belt of dwarvenkind ")
                Case 45
                    Lst_Booty.Items.Add("Periapt of wound closure ")
                Case 46
                    Lst_Booty.Items.Add("Horn of the tritons")
                Case 47
                    Lst_Booty.Items.Add("Pearl of the sirines ")
                Case 48
                    Lst_Booty.Items.Add("Figurine of wondrous power, onyx dog")
                Case 49
                    Lst_Booty.Items.Add("Amulet of health +4 ")
                Case 50
                    Lst_Booty.Items.Add("Belt of giant Strength +4 ")
                Case 51
                    Lst_Booty.Items.Add("Boots, winged ")
                Case 52
                    Lst_Booty.Items.Add("Bracers of armor +4")
                Case 53
                    Lst_Booty.Items.Add("Cloak of Charisma +4 ")
                Case 54
                    Lst_Booty.Items.Add("Cloak of resistance +4 ")
                Case 55
                    Lst_Booty.Items.Add("Gloves of Dexterity +4 ")
                Case 56
                    Lst_Booty.Items.Add("Headband of intellect +4 ")
                Case 57
                    Lst_Booty.Items.Add("Pearl of power, 4th-level spell ")
                Case 58
                    Lst_Booty.Items.Add("Periapt of Wisdom +4 ")
                Case 59
                    Lst_Booty.Items.Add("Scabbard of keen edges ")
                Case 60
                    Lst_Booty.Items.Add("Figurine of wondrous power, golden lions  ")
                Case 61
                    Lst_Booty.Items.Add("Chime of interruption ")
                Case 62
                    Lst_Booty.Items.Add("Broom of flying ")
                Case 63
                    Lst_Booty.Items.Add("Figurine of wondrous power, marble elephant ")
                Case 64
                    Lst_Booty.Items.Add("Amulet of natural armor +3")
                Case 65
                    Lst_Booty.Items.Add("Ioun stone, iridescent spindle")
                Case 66
                    Lst_Booty.Items.Add("Bracelet of friends ")
                Case 67
                    Lst_Booty.Items.Add("Carpet of flying, 5 ft. by 5 ft.")
                Case 68
                    ' This string has no trailing space, but Major Case 54 is "Horn of blasting,
                    ' greater " with one. Equality picks out exactly one of them. A StartsWith
                    ' test on this text also matches the greater version.
                    Lst_Booty.Items.Add("Horn of blasting")
                Case 69
                    Lst_Booty.Items.Add("Ioun stone, pale lavender ellipsoid ")
                Case 70
                    Lst_Booty.Items.Add("Ioun stone, pearly white spindle ")
                Case 71
                    Lst_Booty.Items.Add("Portable hole")
                Case 72
                    Lst_Booty.Items.Add("Stone of good luck (luckstone)")
                Case 73
                    Lst_Booty.Items.Add("Figurine of wondrous power, ivory goats")
                Case 74
                    Lst_Booty.Items.Add("Rope of entanglement ")
                Case 75
                    Lst_Booty.Items.Add("Golem manual, stone ")
                Case 76
                    Lst_Booty.Items.Add("Mask of the skull")
                Case 77
                    Lst_Booty.Items.Add("Mattock of the titans")
                Case 78
                    Lst_Booty.Items.Add("Circlet of blasting, major  ")
                Case 79
                    Lst_Booty.Items.Add("Amulet of mighty fists +2 ")
                Case 80
                    Lst_Booty.Items.Add("Cloak of displacement, minor ")
                Case 81
                    Lst_Booty.Items.Add("Helm of underwater action ")
                Case 82
                    Lst_Booty.Items.Add("Bracers of archery, greater")
                Case 83
                    Lst_Booty.Items.Add("Bracers of armor +5")
                Case 84
                    Lst_Booty.Items.Add("Cloak of resistance +5")
                Case 85
                    Lst_Booty.Items.Add("Eyes of doom")
                Case 86
                    Lst_Booty.Items.Add("Pearl of power, 5th-level spell ")
                Case 87
                    Lst_Booty.Items.Add("Maul of the titans")
                Case 88
                    Lst_Booty.Items.Add("Strand of prayer beads")
                Case 89
                    Lst_Booty.Items.Add("Cloak of the bat 26,000 gp ")
                Case 90
                    Lst_Booty.Items.Add("Iron bands of binding ")
                Case 91
                    Lst_Booty.Items.Add("Cube of frost resistance ")
                Case 92
                    Lst_Booty.Items.Add("Helm of telepathy ")
                Case 93
                    Lst_Booty.Items.Add("Periapt of proof against poison ")
                Case 94
                    Lst_Booty.Items.Add("Robe of scintillating colors ")
                Case 95
                    ' Cases 95 to 100 hold the six +1 manuals and tomes. The same six titles
                    ' repeat in the Major table at +2 (Cases 40 to 45), +3 (63 to 68), +4 (79 to
                    ' 84) and +5 (88 to 93). Editing one title means updating its spelling in up
                    ' to five places to keep the series consistent.
                    Lst_Booty.Items.Add("Manual of bodily health +1")
                Case 96
                    Lst_Booty.Items.Add("Manual of gainful exercise +1 ")
                Case 97
                    Lst_Booty.Items.Add("Manual of quickness in action +1")
                Case 98
                    Lst_Booty.Items.Add("Tome of clear thought +1 ")
                Case 99
                    Lst_Booty.Items.Add("Tome of leadership and influence +1  ")
                Case 100
                    ' This is the last Medium entry. As in the Minor table, no Case Else follows,
                    ' so correctness rests on rndnum never leaving the range 1 to 100.
                    Lst_Booty.Items.Add("Tome of understanding +1")
            End Select
        End If
        ' This is the last of the three tables. As with the others, a value of strclass that does
        ' not exactly match "Major" falls through to the separator without adding an item.
        If strclass = "Major" Then
            ' This block again reads the rndnum rolled at the top, with no new call to Rnd. A roll
            ' of 1 here gives "Dimensional shackles " and a roll of 100 gives "Mirror of life
            ' trapping ", matching the positions of the first and last entries in the other
            ' tables.
            Select Case rndnum
                ' The Major table follows the same layout, with one Case for each value from 1 to
                ' 100. The shared roll means a given rndnum picks the entry at that same position
                ' in whichever table strclass selects.
                Case 1
                    ' The Major strings carry a trailing space. Code that compares list text
                    ' against plain names, or adds items from several tables and then searches
                    ' them, should trim before comparing so that a Major entry and a similar Minor
                    ' or Medium name line up.
                    Lst_Booty.Items.Add("Dimensional shackles ")
                Case 2
                    Lst_Booty.Items.Add("Figurine of wondrous power, obsidian steed ")
                Case 3
                    Lst_Booty.Items.Add("Drums of panic ")
                Case 4
                    Lst_Booty.Items.Add("Ioun stone, orange ")
                Case 5
                    Lst_Booty.Items.Add("Ioun stone, pale green prism ")
                Case 6
                    Lst_Booty.Items.Add("Lantern of revealing ")
                Case 7
                    Lst_Booty.Items.Add("Robe of blending ")
                Case 8
                    Lst_Booty.Items.Add("Amulet of natural armor +4 ")
                Case 9
                    Lst_Booty.Items.Add("Amulet of proof against detection and location ")
                Case 10
                    Lst_Booty.Items.Add("Carpet of flying, 5 ft. by 10 ft. ")
                Case 11
                    Lst_Booty.Items.Add("Golem manual, iron ")
                Case 12
                    Lst_Booty.Items.Add("Amulet of health +6 ")
                Case 13
                    Lst_Booty.Items.Add("Belt of giant Strength +6 ")
                Case 14
                    Lst_Booty.Items.Add("Bracers of armor +6 ")
                Case 15
                    Lst_Booty.Items.Add("Cloak of Charisma +6 ")
                Case 16
                    Lst_Booty.Items.Add("Gloves of Dexterity +6 ")
                Case 17
                    Lst_Booty.Items.Add("Headband of intellect +6 ")
                Case 18
                    Lst_Booty.Items.Add("Ioun stone, vibrant purple prism ")
                Case 19
                    Lst_Booty.Items.Add("Pearl of power, 6th-level spell ")
                Case 20
                    Lst_Booty.Items.Add("Periapt of Wisdom +6 ")
                Case 21
                    Lst_Booty.Items.Add("Scarab of protection ")
                Case 22
                    Lst_Booty.Items.Add("Ioun stone, lavender and green ellipsoid ")
                Case 23
                    Lst_Booty.Items.Add("Ring gates ")
                Case 24
                    ' Crystal ball variants sit at Cases 24, 32, 34, 53 and 60, so a Major roll
                    ' gives one of them 5 times in 100. "Crystal ball " is a prefix of the other
                    ' four only once its trailing space is removed.
                    Lst_Booty.Items.Add("Crystal ball ")
                Case 25
                    Lst_Booty.Items.Add("Golem manual, greater stone ")
                Case 26
                    Lst_Booty.Items.Add("Orb of storms ")
                Case 27
                    Lst_Booty.Items.Add("Boots of teleportation ")
                Case 28
                    Lst_Booty.Items.Add("Bracers of armor +7 ")
                Case 29
                    Lst_Booty.Items.Add("Pearl of power, 7th-level spell ")
                Case 30
                    Lst_Booty.Items.Add("Amulet of natural armor +5 ")
                Case 31
                    Lst_Booty.Items.Add("Cloak of displacement, major ")
                Case 32
                    Lst_Booty.Items.Add("Crystal ball with see invisibility ")
                Case 33
                    Lst_Booty.Items.Add("Horn of Valhalla ")
                Case 34
                    Lst_Booty.Items.Add("Crystal ball with detect thoughts ")
                Case 35
                    Lst_Booty.Items.Add("Carpet of flying, 6 ft. by 9 ft. ")
                Case 36
                    Lst_Booty.Items.Add("Amulet of mighty fists +3 ")
                Case 37
                    Lst_Booty.Items.Add("Wings of flying ")
                Case 38
                    Lst_Booty.Items.Add("Cloak of etherealness ")
                Case 39
                    Lst_Booty.Items.Add("Instant fortress ")
                Case 40
                    ' The manual and tome series fill Cases 40 to 45, 63 to 68, 79 to 84 and 88 to
                    ' 93. That is 24 of the 100 Major values, so nearly a quarter of Major rolls
                    ' land on one of these books. This makes them by far the largest group in this
                    ' table.
                    Lst_Booty.Items.Add("Manual of bodily health +2 ")
                Case 41
                    Lst_Booty.Items.Add("Manual of gainful exercise +2 ")
                Case 42
                    Lst_Booty.Items.Add("Manual of quickness in action +2 ")
                Case 43
                    Lst_Booty.Items.Add("Tome of clear thought +2 ")
                Case 44
                    Lst_Booty.Items.Add("Tome of leadership and influence +2 ")
                Case 45
                    Lst_Booty.Items.Add("Tome of understanding +2 ")
                Case 46
                    Lst_Booty.Items.Add("Eyes of charming ")
                Case 47
                    Lst_Booty.Items.Add("Robe of stars ")
                Case 48
                    Lst_Booty.Items.Add("Carpet of flying, 10 ft. by 10 ft. ")
                Case 49
                    Lst_Booty.Items.Add("Darkskull ")
                Case 50
                    Lst_Booty.Items.Add("Cube of force ")
                Case 51
                    Lst_Booty.Items.Add("Bracers of armor +8 ")
                Case 52
                    Lst_Booty.Items.Add("Pearl of power, 8th-level spell ")
                Case 53
                    Lst_Booty.Items.Add("Crystal ball with telepathy ")
                Case 54
                    Lst_Booty.Items.Add("Horn of blasting, greater ")
                Case 55
                    Lst_Booty.Items.Add("Pearl of power, two spells ")
                Case 56
                    Lst_Booty.Items.Add("Helm of teleportation ")
                Case 57
                    Lst_Booty.Items.Add("Gem of seeing ")
                Case 58
                    Lst_Booty.Items.Add("Robe of the archmagi ")
                Case 59
                    Lst_Booty.Items.Add("Mantle of faith ")
                Case 60
                    Lst_Booty.Items.Add("Crystal ball with true seeing ")
                Case 61
                    Lst_Booty.Items.Add("Pearl of power, 9th-level spell ")
                Case 62
                    Lst_Booty.Items.Add("Well of many worlds ")
                Case 63
                    Lst_Booty.Items.Add("Manual of bodily health +3 ")
                Case 64
                    Lst_Booty.Items.Add("Manual of gainful exercise +3 ")
                Case 65
                    Lst_Booty.Items.Add("Manual of quickness in action +3 ")
                Case 66
                    Lst_Booty.Items.Add("Tome of clear thought +3 ")
                Case 67
                    Lst_Booty.Items.Add("Tome of leadership and influence +3 ")
                Case 68
                    Lst_Booty.Items.Add("Tome of understanding +3 ")
                Case 69
                    Lst_Booty.Items.Add("Apparatus of the crab ")
                Case 70
                    Lst_Booty.Items.Add("Mantle of spell resistance ")
                Case 71
                    Lst_Booty.Items.Add("Mirror of opposition ")
                Case 72
                    Lst_Booty.Items.Add("Strand of prayer beads, greater ")
                Case 73
                    Lst_Booty.Items.Add("Amulet of mighty fists +4 ")
                Case 74
                    Lst_Booty.Items.Add("Eyes of petrification ")
                Case 75
                    ' Cases 75 to 78 are four elemental command items in a row, one for each
                    ' element. Each still has a 1 in 100 chance, and together they give 4 in 100.
                    Lst_Booty.Items.Add("Bowl of commanding water elementals ")
                Case 76
                    Lst_Booty.Items.Add("Brazier of commanding fire elementals ")
                Case 77
                    Lst_Booty.Items.Add("Censer of controlling air elementals ")
                Case 78
                    Lst_Booty.Items.Add("Stone of controlling earth elementals ")
                Case 79
                    Lst_Booty.Items.Add("Manual of bodily health +4 ")
                Case 80
                    Lst_Booty.Items.Add("Manual of gainful exercise +4 ")
                Case 81
                    Lst_Booty.Items.Add("Manual of quickness in action +4 ")
                Case 82
                    Lst_Booty.Items.Add("Tome of clear thought +4 ")
                Case 83
                    Lst_Booty.Items.Add("Tome of leadership and influence +4 ")
                Case 84
                    Lst_Booty.Items.Add("Tome of understanding +4 ")
                Case 85
                    Lst_Booty.Items.Add("Amulet of the planes ")
                Case 86
                    Lst_Booty.Items.Add("Robe of eyes ")
                Case 87
                    Lst_Booty.Items.Add("Helm of brilliance ")
                Case 88
                    Lst_Booty.Items.Add("Manual of bodily health +5 ")
                Case 89
                    Lst_Booty.Items.Add("Manual of gainful exercise +5 ")
                Case 90
                    Lst_Booty.Items.Add("Manual of quickness in action +5 ")
                Case 91
                    Lst_Booty.Items.Add("Tome of clear thought +5 ")
                Case 92
                    Lst_Booty.Items.Add("Tome of leadership and influence +5 ")
                Case 93
                    Lst_Booty.Items.Add("Tome of understanding +5 ")
                Case 94
                    Lst_Booty.Items.Add("Efreeti bottle ")
                Case 95
                    Lst_Booty.Items.Add("Amulet of mighty fists +5 ")
                Case 96
                    Lst_Booty.Items.Add("Chaos diamond ")
                Case 97
                    Lst_Booty.Items.Add("Cubic gate ")
                Case 98
                    Lst_Booty.Items.Add("Iron flask ")
                Case 99
                    Lst_Booty.Items.Add("Mirror of mental prowess ")
                Case 100
                    ' This is the final Case of the last table. After it, control falls straight
                    ' through to the separator. So a Major roll of 100 adds this string and then
                    ' "-----", giving two new lines in Lst_Booty for the call.
                    Lst_Booty.Items.Add("Mirror of life trapping ")
            End Select
        End If
        ' The separator is added on every call that gets past the checkbox test, even when
        ' strclass matched none of the three tables. So each call adds either one item plus a
        ' separator, or the separator alone. Nothing here clears Lst_Booty, so results from
        ' successive calls pile up, and the separator is the only thing that marks where one roll
        ' ends and the next begins.
        Lst_Booty.Items.Add("-----")
    End Sub

#End Region


End Class
