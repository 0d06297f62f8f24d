Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds one coin line for the treasure level: a d% roll on the level's Coins column, the amount
    ''' rolled from its dice, then a "-----" separator. A "-" result adds "No coins". Half standard
    ''' treasure halves the amount.
    ''' </summary>
    Private Sub DoCoins()
        ' Holds one d% result from 1 to 100; a single roll picks the coin type for the whole line,
        ' so each call yields at most one coin type.
        Dim intRoll As Integer
        ' Starts empty so that a roll below the level's first range, which no inner Case catches,
        ' leaves it empty and gets reported as "No coins".
        Dim strCoins As String = ""

        ' With the Coins box clear the sub returns before rolling, so neither a coin line nor its
        ' "-----" separator is added.
        If CheckBox_Coins.Checked = False Then Exit Sub

        ' Rnd returns a value from 0 up to but not including 1. Times 100 and truncated by Int, it
        ' gives 0 to 99, and the +1 makes it 1 to 100. For example, 0.734 becomes 73 and then 74.
        intRoll = CInt(Int(Rnd() * 100)) + 1

        ' TreasureLevel caps the CR Class value at 20, so levels 21 and up read the level 20 row.
        ' Each outer Case is one level's row, and each inner Case is a band of that row's d%
        ' column.
        Select Case TreasureLevel()
            Case 1
                ' For example, at level 1 a roll of 40 falls in 30–52. That rolls 1d8 times 100
                ' silver, so a die of 5 gives "500 sp". Any roll from 1 to 14 matches no band.
                Select Case intRoll
                    Case 15 To 29
                        ' RollCoins takes the dice count, die size, multiplier and coin suffix in
                        ' that order, and returns the finished text, for example "3000 cp".
                        strCoins = RollCoins(1, 6, 1000, "cp")
                    Case 30 To 52
                        strCoins = RollCoins(1, 8, 100, "sp")
                    Case 53 To 95
                        strCoins = RollCoins(2, 8, 10, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(1, 4, 10, "pp")
                End Select
            Case 2
                Select Case intRoll
                    Case 14 To 23
                        strCoins = RollCoins(1, 10, 1000, "cp")
                    Case 24 To 43
                        strCoins = RollCoins(2, 10, 100, "sp")
                    Case 44 To 95
                        strCoins = RollCoins(4, 10, 10, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(2, 8, 10, "pp")
                End Select
            Case 3
                Select Case intRoll
                    Case 12 To 21
                        strCoins = RollCoins(2, 10, 1000, "cp")
                    Case 22 To 41
                        strCoins = RollCoins(4, 8, 100, "sp")
                    Case 42 To 95
                        strCoins = RollCoins(1, 4, 100, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(1, 10, 10, "pp")
                End Select
            Case 4
                Select Case intRoll
                    Case 12 To 21
                        strCoins = RollCoins(3, 10, 1000, "cp")
                    Case 22 To 41
                        ' Unlike the neighbouring rows, this silver band multiplies by 1000 rather
                        ' than 100, so 4d12 gives 4,000 to 48,000 sp.
                        strCoins = RollCoins(4, 12, 1000, "sp")
                    Case 42 To 95
                        strCoins = RollCoins(1, 6, 100, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(1, 8, 10, "pp")
                End Select
            Case 5
                Select Case intRoll
                    Case 11 To 19
                        ' From level 5 copper uses a multiplier of 10000, so 1d4 gives 10,000 to
                        ' 40,000 cp.
                        strCoins = RollCoins(1, 4, 10000, "cp")
                    Case 20 To 38
                        strCoins = RollCoins(1, 6, 1000, "sp")
                    Case 39 To 95
                        strCoins = RollCoins(1, 8, 100, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(1, 10, 10, "pp")
                End Select
            Case 6
                Select Case intRoll
                    Case 11 To 18
                        strCoins = RollCoins(1, 6, 10000, "cp")
                    Case 19 To 37
                        strCoins = RollCoins(1, 8, 1000, "sp")
                    Case 38 To 95
                        strCoins = RollCoins(1, 10, 100, "gp")
                    Case 96 To 100
                        strCoins = RollCoins(1, 12, 10, "pp")
                End Select
            Case 7
                Select Case intRoll
                    Case 12 To 18
                        strCoins = RollCoins(1, 10, 10000, "cp")
                    Case 19 To 35
                        strCoins = RollCoins(1, 12, 1000, "sp")
                    Case 36 To 93
                        strCoins = RollCoins(2, 6, 100, "gp")
                    Case 94 To 100
                        strCoins = RollCoins(3, 4, 10, "pp")
                End Select
            Case 8
                Select Case intRoll
                    Case 11 To 15
                        strCoins = RollCoins(1, 12, 10000, "cp")
                    Case 16 To 29
                        strCoins = RollCoins(2, 6, 1000, "sp")
                    Case 30 To 87
                        strCoins = RollCoins(2, 8, 100, "gp")
                    Case 88 To 100
                        strCoins = RollCoins(3, 6, 10, "pp")
                End Select
            Case 9
                Select Case intRoll
                    Case 11 To 15
                        strCoins = RollCoins(2, 6, 10000, "cp")
                    Case 16 To 29
                        strCoins = RollCoins(2, 8, 1000, "sp")
                    Case 30 To 85
                        strCoins = RollCoins(5, 4, 100, "gp")
                    Case 86 To 100
                        strCoins = RollCoins(2, 12, 10, "pp")
                End Select
            Case 10
                ' From level 10 the row has no copper band, and rolls 1 to 10 give no coins.
                Select Case intRoll
                    Case 11 To 24
                        strCoins = RollCoins(2, 10, 1000, "sp")
                    Case 25 To 79
                        strCoins = RollCoins(6, 4, 100, "gp")
                    Case 80 To 100
                        strCoins = RollCoins(5, 6, 10, "pp")
                End Select
            Case 11
                Select Case intRoll
                    Case 9 To 14
                        strCoins = RollCoins(3, 10, 1000, "sp")
                    Case 15 To 75
                        strCoins = RollCoins(4, 8, 100, "gp")
                    Case 76 To 100
                        strCoins = RollCoins(4, 10, 10, "pp")
                End Select
            Case 12
                Select Case intRoll
                    Case 9 To 14
                        strCoins = RollCoins(3, 12, 1000, "sp")
                    Case 15 To 75
                        strCoins = RollCoins(1, 4, 1000, "gp")
                    Case 76 To 100
                        strCoins = RollCoins(1, 4, 100, "pp")
                End Select
            Case 13
                ' From level 13 only gold and platinum remain, and the low rolls below the first
                ' band still mean no coins.
                Select Case intRoll
                    Case 9 To 75
                        strCoins = RollCoins(1, 4, 1000, "gp")
                    Case 76 To 100
                        strCoins = RollCoins(1, 10, 100, "pp")
                End Select
            Case 14
                Select Case intRoll
                    Case 9 To 75
                        strCoins = RollCoins(1, 6, 1000, "gp")
                    Case 76 To 100
                        strCoins = RollCoins(1, 12, 100, "pp")
                End Select
            Case 15
                Select Case intRoll
                    Case 4 To 74
                        strCoins = RollCoins(1, 8, 1000, "gp")
                    Case 75 To 100
                        strCoins = RollCoins(3, 4, 100, "pp")
                End Select
            Case 16
                Select Case intRoll
                    Case 4 To 74
                        strCoins = RollCoins(1, 12, 1000, "gp")
                    Case 75 To 100
                        strCoins = RollCoins(3, 4, 100, "pp")
                End Select
            Case 17
                Select Case intRoll
                    Case 4 To 68
                        strCoins = RollCoins(3, 4, 1000, "gp")
                    Case 69 To 100
                        strCoins = RollCoins(2, 10, 100, "pp")
                End Select
            Case 18
                Select Case intRoll
                    Case 3 To 65
                        strCoins = RollCoins(3, 6, 1000, "gp")
                    Case 66 To 100
                        strCoins = RollCoins(5, 4, 100, "pp")
                End Select
            Case 19
                Select Case intRoll
                    Case 3 To 65
                        strCoins = RollCoins(3, 8, 1000, "gp")
                    Case 66 To 100
                        strCoins = RollCoins(3, 10, 100, "pp")
                End Select
            Case 20
                Select Case intRoll
                    ' The level 20 row, which higher levels also use, leaves only rolls 1 and 2
                    ' without coins.
                    Case 3 To 65
                        strCoins = RollCoins(4, 8, 1000, "gp")
                    Case 66 To 100
                        strCoins = RollCoins(4, 10, 100, "pp")
                End Select
        End Select

        ' This stays true when the roll fell outside every band of the row. It also stays true
        ' when TreasureLevel returned a value below 1, because no outer Case then matches.
        If strCoins = "" Then
            Lst_Booty.Items.Add("No coins")
        Else
            ' The amount already includes any halving for half standard treasure, which RollCoins
            ' applies.
            Lst_Booty.Items.Add("Coins: " & strCoins)
        End If
        ' Whichever line was added, the separator follows it, so every call with the box checked
        ' adds exactly two lines.
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Adds the goods for the treasure level: a d% roll on the level's Goods column gives a number
    ''' of gems or of art objects, one line each, then a "-----" separator. A "-" result adds
    ''' "No goods".
    ''' </summary>
    Private Sub DoGoods()
        Dim intRoll As Integer
        ' This count and intArts below start at 0. A row sets at most one of them, so a single
        ' call yields gems or art objects but never both.
        Dim intGems As Integer = 0
        Dim intArts As Integer = 0
        ' Each gem band replaces this array with its own stone list before a name is drawn from
        ' it. Every band from 1 to 100 assigns it, so it is never read while still Nothing.
        Dim arrStones() As String = Nothing
        Dim i As Integer

        ' With the Goods box clear, nothing is added, not even the separator.
        If CheckBox_Goods.Checked = False Then Exit Sub

        ' A single d% roll against the level's Goods column decides whether there are goods and
        ' which kind.
        intRoll = CInt(Int(Rnd() * 100)) + 1

        ' As in DoCoins, levels above 20 use the 20th row, and a roll below the row's first band
        ' leaves both counts at 0.
        Select Case TreasureLevel()
            Case 1
                Select Case intRoll
                    ' At level 1 the count is always exactly one. From level 2 the count is rolled
                    ' with RollDice, for example 1d3 giving 1 to 3.
                    Case 91 To 95
                        intGems = 1
                    Case 96 To 100
                        intArts = 1
                End Select
            Case 2
                Select Case intRoll
                    Case 82 To 95
                        intGems = RollDice(1, 3)
                    Case 96 To 100
                        intArts = RollDice(1, 3)
                End Select
            Case 3
                Select Case intRoll
                    Case 78 To 95
                        intGems = RollDice(1, 3)
                    Case 96 To 100
                        intArts = RollDice(1, 3)
                End Select
            Case 4
                Select Case intRoll
                    Case 71 To 95
                        intGems = RollDice(1, 4)
                    Case 96 To 100
                        intArts = RollDice(1, 3)
                End Select
            Case 5
                Select Case intRoll
                    Case 61 To 95
                        intGems = RollDice(1, 4)
                    Case 96 To 100
                        intArts = RollDice(1, 4)
                End Select
            Case 6
                Select Case intRoll
                    Case 57 To 92
                        intGems = RollDice(1, 4)
                    Case 93 To 100
                        intArts = RollDice(1, 4)
                End Select
            Case 7
                Select Case intRoll
                    Case 49 To 88
                        intGems = RollDice(1, 4)
                    Case 89 To 100
                        intArts = RollDice(1, 4)
                End Select
            Case 8
                Select Case intRoll
                    Case 46 To 85
                        intGems = RollDice(1, 6)
                    Case 86 To 100
                        intArts = RollDice(1, 4)
                End Select
            Case 9
                Select Case intRoll
                    Case 41 To 80
                        intGems = RollDice(1, 8)
                    Case 81 To 100
                        intArts = RollDice(1, 4)
                End Select
            Case 10
                Select Case intRoll
                    Case 36 To 79
                        intGems = RollDice(1, 8)
                    Case 80 To 100
                        intArts = RollDice(1, 6)
                End Select
            Case 11
                Select Case intRoll
                    Case 25 To 74
                        intGems = RollDice(1, 10)
                    Case 75 To 100
                        intArts = RollDice(1, 6)
                End Select
            Case 12
                Select Case intRoll
                    Case 18 To 70
                        intGems = RollDice(1, 10)
                    Case 71 To 100
                        intArts = RollDice(1, 8)
                End Select
            Case 13
                Select Case intRoll
                    Case 12 To 66
                        intGems = RollDice(1, 12)
                    Case 67 To 100
                        intArts = RollDice(1, 10)
                End Select
            Case 14
                Select Case intRoll
                    Case 12 To 66
                        ' From level 14 the counts use several dice. For example, 2d8 gives 2 to
                        ' 16 gems, with middle values more likely than the ends.
                        intGems = RollDice(2, 8)
                    Case 67 To 100
                        intArts = RollDice(2, 6)
                End Select
            Case 15
                Select Case intRoll
                    Case 10 To 65
                        intGems = RollDice(2, 10)
                    Case 66 To 100
                        intArts = RollDice(2, 8)
                End Select
            Case 16
                Select Case intRoll
                    Case 8 To 64
                        intGems = RollDice(4, 6)
                    Case 65 To 100
                        intArts = RollDice(2, 10)
                End Select
            Case 17
                Select Case intRoll
                    Case 5 To 63
                        intGems = RollDice(4, 8)
                    Case 64 To 100
                        intArts = RollDice(3, 8)
                End Select
            Case 18
                Select Case intRoll
                    Case 5 To 54
                        intGems = RollDice(3, 12)
                    Case 55 To 100
                        intArts = RollDice(3, 10)
                End Select
            Case 19
                Select Case intRoll
                    Case 4 To 50
                        intGems = RollDice(6, 6)
                    Case 51 To 100
                        intArts = RollDice(6, 6)
                End Select
            Case 20
                Select Case intRoll
                    Case 3 To 38
                        intGems = RollDice(4, 10)
                    Case 39 To 100
                        ' At level 20, 7d6 gives between 7 and 42 art objects, each getting its
                        ' own line below.
                        intArts = RollDice(7, 6)
                End Select
        End Select

        ' Both counts are Integers, so And here is a plain test that both are zero. The loops
        ' below then run zero times, and only the separator follows "No goods".
        If intGems = 0 And intArts = 0 Then
            Lst_Booty.Items.Add("No goods")
        End If

        ' Each gem rolls its band on the Gems table: the band's dice give the value, and one of
        ' the band's stones gives the name.
        For i = 1 To intGems
            ' Each gem makes a fresh d% roll for its band, independent of the goods roll and of
            ' the other gems.
            Select Case CInt(Int(Rnd() * 100)) + 1
                Case 1 To 25
                    ' The lowest band, 4d4, gives 4 to 16 gp, and the value is stored in
                    ' intGemValue for the line below.
                    intGemValue = RollDice(4, 4)
                    arrStones = New String() {"banded agate", "eye agate", "moss agate", "azurite", "blue quartz", "hematite", "lapis lazuli", "malachite", "obsidian", "rhodochrosite", "tiger eye turquoise", "freshwater (irregular) pearl"}
                Case 26 To 50
                    ' For example, 2d4 dice of 3 and 2 give 5, times 10, which is 50 gp.
                    intGemValue = RollDice(2, 4) * 10
                    arrStones = New String() {"bloodstone", "carnelian", "chalcedony", "chrysoprase", "citrine", "iolite", "jasper", "moonstone", "onyx", "peridot", "rock crystal (clear quartz)", "sard", "sardonyx", "rose quartz", "smoky quartz", "star rose quartz", "zircon"}
                Case 51 To 70
                    intGemValue = RollDice(4, 4) * 10
                    arrStones = New String() {"amber", "amethyst", "chrysoberyl", "coral", "red garnet", "brown-green garnet", "jade", "jet", "white pearl", "golden pearl", "pink pearl", "silver pearl", "red spinel", "red-brown spinel", "deep green spinel", "tourmaline"}
                Case 71 To 90
                    intGemValue = RollDice(2, 4) * 100
                    arrStones = New String() {"alexandrite", "aquamarine", "violet garnet", "black pearl", "deep blue spinel", "golden yellow topaz"}
                Case 91 To 99
                    intGemValue = RollDice(4, 4) * 100
                    arrStones = New String() {"emerald", "white opal", "black opal", "fire opal", "blue sapphire", "fiery yellow corundum", "rich purple corundum", "blue star sapphire", "black star sapphire", "star ruby"}
                Case 100
                    ' Only a roll of exactly 100 reaches this band: 2d4 times 1000 gives 2,000 to
                    ' 8,000 gp.
                    intGemValue = RollDice(2, 4) * 1000
                    arrStones = New String() {"clearest bright green emerald", "blue-white diamond", "canary diamond", "pink diamond", "brown diamond", "blue diamond", "jacinth"}
            End Select
            ' The index is Rnd times the array length, truncated, so it runs from 0 to Length
            ' minus 1 and every stone in the band is equally likely. For example, with the
            ' 12-stone first band, Rnd 0.5 gives index 6, "lapis lazuli".
            strGemName = arrStones(CInt(Int(Rnd() * arrStones.Length)))
            ' The line reads, for example, "Gem: lapis lazuli (12 gp)". The value and the name
            ' come from two separate draws.
            Lst_Booty.Items.Add("Gem: " & strGemName & " (" & intGemValue & " gp)")
        Next

        ' Each art object rolls its value on the Art objects table.
        For i = 1 To intArts
            ' Art objects get a value band but no name, so each line shows only the value.
            Select Case CInt(Int(Rnd() * 100)) + 1
                Case 1 To 10
                    ' 1d10 times 10 gives 10 to 100 gp. The higher bands scale up through hundreds
                    ' to thousands.
                    intArtValue = RollDice(1, 10) * 10
                Case 11 To 25
                    intArtValue = RollDice(3, 6) * 10
                Case 26 To 40
                    intArtValue = RollDice(1, 6) * 100
                Case 41 To 50
                    intArtValue = RollDice(1, 10) * 100
                Case 51 To 60
                    intArtValue = RollDice(2, 6) * 100
                Case 61 To 70
                    intArtValue = RollDice(3, 6) * 100
                Case 71 To 80
                    intArtValue = RollDice(4, 6) * 100
                Case 81 To 85
                    intArtValue = RollDice(5, 6) * 100
                Case 86 To 90
                    intArtValue = RollDice(1, 4) * 1000
                Case 91 To 95
                    intArtValue = RollDice(1, 6) * 1000
                Case 96 To 99
                    intArtValue = RollDice(2, 4) * 1000
                Case 100
                    ' A roll of exactly 100 gives 2d6 times 1000, which is 2,000 to 12,000 gp.
                    intArtValue = RollDice(2, 6) * 1000
            End Select
            ' Each art object prints its own line, such as "Art: 700 gp". intArtValue is
            ' overwritten on each pass.
            Lst_Booty.Items.Add("Art: " & intArtValue & " gp")
        Next
        ' This one separator closes the whole goods block, whether it held gems, art objects or
        ' only "No goods".
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Rolls the items for the treasure level: a d% roll on the level's Items column gives a
    ''' number of mundane, minor, medium or major items, each rolled by its own sub. A "-" result
    ''' adds "No items". Levels above 20 add their extra major items to the 20th-level roll.
    ''' </summary>
    Private Sub doItems()
        Dim intRoll As Integer
        ' The four counters start at 0. Each level row sets at most one of them, and the extra
        ' majors below can then add to intMajor.
        Dim intMundane As Integer = 0
        Dim intMinor As Integer = 0
        Dim intMedium As Integer = 0
        Dim intMajor As Integer = 0
        Dim i As Integer

        ' With the Items box clear, nothing is added. The sub also skips the extra majors, and no
        ' "No items" line appears.
        If CheckBox_Items.Checked = False Then Exit Sub

        ' A single d% roll on the level's Items column picks which kind of item is produced and
        ' how many.
        intRoll = CInt(Int(Rnd() * 100)) + 1

        ' Rows run through TreasureLevel, so any level above 20 rolls on the 20th row before the
        ' extras are added.
        Select Case TreasureLevel()
            Case 1
                Select Case intRoll
                    Case 72 To 95
                        intMundane = 1
                    Case 96 To 100
                        intMinor = 1
                End Select
            Case 2
                Select Case intRoll
                    Case 50 To 85
                        intMundane = 1
                    Case 86 To 100
                        intMinor = 1
                End Select
            Case 3
                Select Case intRoll
                    Case 50 To 79
                        ' From level 3 the mundane count can exceed one. RollDice(1, 3) gives 1 to
                        ' 3 items, and each one calls DoMundane.
                        intMundane = RollDice(1, 3)
                    Case 80 To 100
                        intMinor = 1
                End Select
            Case 4
                Select Case intRoll
                    Case 43 To 62
                        intMundane = RollDice(1, 4)
                    Case 63 To 100
                        intMinor = 1
                End Select
            Case 5
                Select Case intRoll
                    Case 58 To 67
                        intMundane = RollDice(1, 4)
                    Case 68 To 100
                        intMinor = RollDice(1, 3)
                End Select
            Case 6
                Select Case intRoll
                    Case 55 To 59
                        intMundane = RollDice(1, 4)
                    Case 60 To 99
                        intMinor = RollDice(1, 3)
                    Case 100
                        ' Level 6 is the first row where a medium item can appear, and only on a
                        ' roll of 100.
                        intMedium = 1
                End Select
            Case 7
                Select Case intRoll
                    Case 52 To 97
                        intMinor = RollDice(1, 3)
                    Case 98 To 100
                        intMedium = 1
                End Select
            Case 8
                Select Case intRoll
                    Case 49 To 96
                        intMinor = RollDice(1, 4)
                    Case 97 To 100
                        intMedium = 1
                End Select
            Case 9
                Select Case intRoll
                    Case 44 To 91
                        intMinor = RollDice(1, 4)
                    Case 92 To 100
                        intMedium = 1
                End Select
            Case 10
                Select Case intRoll
                    Case 41 To 88
                        intMinor = RollDice(1, 4)
                    Case 89 To 99
                        intMedium = 1
                    Case 100
                        ' Level 10 is the first row with a major item, again only on a roll of
                        ' 100.
                        intMajor = 1
                End Select
            Case 11
                Select Case intRoll
                    Case 32 To 84
                        intMinor = RollDice(1, 4)
                    Case 85 To 98
                        intMedium = 1
                    Case 99 To 100
                        intMajor = 1
                End Select
            Case 12
                Select Case intRoll
                    Case 28 To 82
                        intMinor = RollDice(1, 6)
                    Case 83 To 97
                        intMedium = 1
                    Case 98 To 100
                        intMajor = 1
                End Select
            Case 13
                Select Case intRoll
                    Case 20 To 73
                        intMinor = RollDice(1, 6)
                    Case 74 To 95
                        intMedium = 1
                    Case 96 To 100
                        intMajor = 1
                End Select
            Case 14
                Select Case intRoll
                    Case 20 To 58
                        intMinor = RollDice(1, 6)
                    Case 59 To 92
                        intMedium = 1
                    Case 93 To 100
                        intMajor = 1
                End Select
            Case 15
                Select Case intRoll
                    Case 12 To 46
                        intMinor = RollDice(1, 10)
                    Case 47 To 90
                        intMedium = 1
                    Case 91 To 100
                        intMajor = 1
                End Select
            Case 16
                Select Case intRoll
                    Case 41 To 46
                        intMinor = RollDice(1, 10)
                    Case 47 To 90
                        ' At level 16 medium items come in 1d3, so one Items roll can produce up
                        ' to three medium items.
                        intMedium = RollDice(1, 3)
                    Case 91 To 100
                        intMajor = 1
                End Select
            Case 17
                Select Case intRoll
                    Case 34 To 83
                        intMedium = RollDice(1, 3)
                    Case 84 To 100
                        intMajor = 1
                End Select
            Case 18
                Select Case intRoll
                    Case 25 To 80
                        intMedium = RollDice(1, 4)
                    Case 81 To 100
                        intMajor = 1
                End Select
            Case 19
                Select Case intRoll
                    Case 5 To 70
                        intMedium = RollDice(1, 4)
                    Case 71 To 100
                        intMajor = 1
                End Select
            Case 20
                Select Case intRoll
                    Case 26 To 65
                        intMedium = RollDice(1, 4)
                    Case 66 To 100
                        ' At level 20 the major band gives 1d3 items, which the extras for levels
                        ' 21 to 24 then increase.
                        intMajor = RollDice(1, 3)
                End Select
        End Select

        ' Above 20th level, extra major items are added to the 20th-level roll.
        Select Case Num_TClass.Value
            ' This reads the box value directly, not through TreasureLevel, so only 21 to 24 add
            ' extras and every other value adds none. For example, at level 23 a roll of 80 gives
            ' 1d3 majors; a die of 2 plus 4 makes 6. A "-" roll still gets the 4 extras.
            Case 21
                intMajor += 1
            Case 22
                intMajor += 2
            Case 23
                intMajor += 4
            Case 24
                intMajor += 6
        End Select

        ' Only an empty result adds the separator here. Otherwise each item sub adds its own
        ' "-----", so the block ends with a separator either way.
        If intMundane + intMinor + intMedium + intMajor = 0 Then
            Lst_Booty.Items.Add("No items")
            Lst_Booty.Items.Add("-----")
        End If
        ' The loops run in this order, so the list shows mundane items first, then minor, medium
        ' and major. Each pass is an independent roll.
        For i = 1 To intMundane
            DoMundane()
        Next
        For i = 1 To intMinor
            ' The class string must be spelled exactly "Minor", "Medium" or "Major". DoMagicItem
            ' and the item subs compare it to these literals.
            DoMagicItem("Minor")
        Next
        For i = 1 To intMedium
            DoMagicItem("Medium")
        Next
        For i = 1 To intMajor
            DoMagicItem("Major")
        Next
    End Sub

    ''' <summary>
    ''' Adds one mundane item from the Mundane items table and its sub-tables, with the rolled
    ''' count where the table gives one, then a "-----" separator.
    ''' </summary>
    Private Sub DoMundane()
        ' The item roll is drawn before the category roll. The same value then indexes whichever
        ' sub-table the category picks.
        Dim intItem As Integer
        Dim strItem As String = ""

        ' With this box clear, the sub returns without adding a line or a separator, even though
        ' doItems has already counted the item.
        If Check_Mundane.Checked = False Then Exit Sub

        intItem = CInt(Int(Rnd() * 100)) + 1

        ' The category roll decides the sub-table: 1–17 alchemical items, 18–50 armour and
        ' shields, 51–83 weapons, and 84–100 tools and gear.
        Select Case CInt(Int(Rnd() * 100)) + 1
            Case 1 To 17
                Select Case intItem
                    Case 1 To 12
                        ' The quantity is rolled when the text is built and is written into the
                        ' name. For example, a 1d4 of 3 gives "Alchemist's fire (3 flasks)".
                        strItem = "Alchemist's fire (" & RollDice(1, 4) & " flasks)"
                    Case 13 To 24
                        strItem = "Acid (" & RollDice(2, 4) & " flasks)"
                    Case 25 To 36
                        strItem = "Smokesticks (" & RollDice(1, 4) & " sticks)"
                    Case 37 To 48
                        strItem = "Holy water (" & RollDice(1, 4) & " flasks)"
                    Case 49 To 62
                        strItem = "Antitoxin (" & RollDice(1, 4) & " doses)"
                    Case 63 To 74
                        strItem = "Everburning torch"
                    Case 75 To 88
                        strItem = "Tanglefoot bags (" & RollDice(1, 4) & " bags)"
                    Case 89 To 100
                        strItem = "Thunderstones (" & RollDice(1, 4) & " stones)"
                End Select
            Case 18 To 50
                Select Case intItem
                    Case 1 To 12
                        strItem = "Chain shirt"
                    Case 13 To 18
                        strItem = "Masterwork studded leather"
                    Case 19 To 26
                        strItem = "Breastplate"
                    Case 27 To 34
                        strItem = "Banded mail"
                    Case 35 To 54
                        strItem = "Half-plate"
                    Case 55 To 80
                        strItem = "Full plate"
                    Case 81 To 90
                        ' Darkwood is split evenly: 1–50 gives a buckler, and 51–100 gives a
                        ' shield.
                        If CInt(Int(Rnd() * 100)) + 1 <= 50 Then
                            strItem = "Darkwood buckler"
                        Else
                            strItem = "Darkwood shield"
                        End If
                    Case 91 To 100
                        ' Masterwork shields use a third d% roll, separate from the item roll, to
                        ' pick one of five shield types.
                        Select Case CInt(Int(Rnd() * 100)) + 1
                            Case 1 To 17
                                strItem = "Masterwork buckler"
                            Case 18 To 40
                                strItem = "Masterwork light wooden shield"
                            Case 41 To 60
                                strItem = "Masterwork light steel shield"
                            Case 61 To 83
                                strItem = "Masterwork heavy wooden shield"
                            Case 84 To 100
                                strItem = "Masterwork heavy steel shield"
                        End Select
                End Select
                ' Armour comes in Small (01-10) or Medium (11-100) size.
                If CInt(Int(Rnd() * 100)) + 1 <= 10 Then
                    ' Every armour-and-shield result gets a size suffix, shields included. For
                    ' example, a darkwood buckler on a size roll of 7 becomes "Darkwood buckler
                    ' (Small)".
                    strItem = strItem & " (Small)"
                Else
                    strItem = strItem & " (Medium)"
                End If
            Case 51 To 83
                Select Case intItem
                    Case 1 To 50
                        ' Weapon results name only the category, such as common melee, uncommon or
                        ' common ranged. No specific weapon is rolled here.
                        strItem = "Masterwork common melee weapon"
                    Case 51 To 70
                        strItem = "Masterwork uncommon weapon"
                    Case 71 To 100
                        strItem = "Masterwork common ranged weapon"
                End Select
            Case 84 To 100
                Select Case intItem
                    Case 1 To 3
                        strItem = "Backpack, empty"
                    Case 4 To 6
                        strItem = "Crowbar"
                    Case 7 To 11
                        strItem = "Lantern, bullseye"
                    Case 12 To 16
                        strItem = "Lock, simple"
                    Case 17 To 21
                        strItem = "Lock, average"
                    Case 22 To 28
                        strItem = "Lock, good"
                    Case 29 To 35
                        strItem = "Lock, superior"
                    Case 36 To 40
                        strItem = "Manacles, masterwork"
                    Case 41 To 43
                        strItem = "Mirror, small steel"
                    Case 44 To 46
                        strItem = "Rope, silk, 50 ft."
                    Case 47 To 53
                        strItem = "Spyglass"
                    Case 54 To 58
                        strItem = "Artisan's tools, masterwork"
                    Case 59 To 63
                        strItem = "Climber's kit"
                    Case 64 To 68
                        strItem = "Disguise kit"
                    Case 69 To 73
                        strItem = "Healer's kit"
                    Case 74 To 77
                        strItem = "Holy symbol, silver"
                    Case 78 To 81
                        strItem = "Hourglass"
                    Case 82 To 88
                        strItem = "Magnifying glass"
                    Case 89 To 95
                        strItem = "Musical instrument, masterwork"
                    Case 96 To 100
                        strItem = "Thieves' tools, masterwork"
                End Select
        End Select

        ' Every sub-table covers 1 to 100, so strItem is always set by this point. The line reads,
        ' for example, "Mundane: Crowbar".
        Lst_Booty.Items.Add("Mundane: " & strItem)
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Picks the kind of one magic item on the Random magic item generation table for strclass
    ''' ("Minor", "Medium" or "Major") and hands the item to that kind's sub.
    ''' </summary>
    Private Sub DoMagicItem(ByVal strclass As String)
        Dim intRoll As Integer

        ' One roll serves whichever class block runs below, so the same number can mean different
        ' kinds in different classes.
        intRoll = CInt(Int(Rnd() * 100)) + 1

        ' The three If blocks are separate, and only the one whose literal equals strclass does
        ' anything. Any other string rolls but adds nothing.
        If strclass = "Minor" Then
            Select Case intRoll
                ' The minor column has no rods or staffs, so a minor item is always armour, a
                ' weapon, a potion, a ring, a scroll, a wand or a wondrous item.
                Case 1 To 4
                    DoMagicArmour(strclass)
                Case 5 To 9
                    DoMagicWeapon(strclass)
                Case 10 To 44
                    DoPotions(strclass)
                Case 45 To 46
                    DoRings(strclass)
                Case 47 To 81
                    DoScrolls(strclass)
                Case 82 To 91
                    DoWands(strclass)
                Case 92 To 100
                    DoWonderous(strclass)
            End Select
        End If

        If strclass = "Medium" Then
            Select Case intRoll
                Case 1 To 10
                    DoMagicArmour(strclass)
                Case 11 To 20
                    DoMagicWeapon(strclass)
                Case 21 To 30
                    DoPotions(strclass)
                Case 31 To 40
                    DoRings(strclass)
                Case 41 To 50
                    DoRods(strclass)
                Case 51 To 65
                    DoScrolls(strclass)
                Case 66 To 68
                    DoStaffs(strclass)
                Case 69 To 83
                    DoWands(strclass)
                ' Each kind's sub adds its own lines, so DoMagicItem itself never writes to
                ' Lst_Booty.
                Case 84 To 100
                    DoWonderous(strclass)
            End Select
        End If

        If strclass = "Major" Then
            Select Case intRoll
                Case 1 To 10
                    DoMagicArmour(strclass)
                Case 11 To 20
                    DoMagicWeapon(strclass)
                Case 21 To 25
                    DoPotions(strclass)
                Case 26 To 35
                    DoRings(strclass)
                Case 36 To 45
                    DoRods(strclass)
                Case 46 To 55
                    DoScrolls(strclass)
                Case 56 To 75
                    ' On the major column, staffs take a fifth of the range (56–75), compared with
                    ' 66–68 on the medium column.
                    DoStaffs(strclass)
                Case 76 To 80
                    DoWands(strclass)
                Case 81 To 100
                    DoWonderous(strclass)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Adds one magic armour or shield from the Armor and shields table for strclass, then a
    ''' "-----" separator. A special ability rolls the column again until a +N row comes up.
    ''' </summary>
    Private Sub DoMagicArmour(ByVal strclass As String)
        ' Holds the text of the last row rolled. The +N rows keep the bonus digit in the second
        ' character, which is read back with Mid below.
        Dim strResult As String = ""
        ' Once set, this stays True for the rest of the call. Further "special" rolls only roll
        ' again and never add a second ability.
        Dim boolSpecial As Boolean = False

        ' With the Armour box clear the sub returns before rolling, so no armour line and no
        ' separator are added.
        If Check_Armour.Checked = False Then Exit Sub

        ' Each pass rolls the class column once. The loop stops on the first row that is neither
        ' "special" nor, after a special, a "specific" row. So a special always ends on a +N row.
        Do
            ' strclass must be one of the three literals. Only then does some block set strResult
            ' on each pass.
            If strclass = "Minor" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 60
                        strResult = "+1 shield"
                    Case 61 To 80
                        strResult = "+1 armor"
                    Case 81 To 85
                        strResult = "+2 shield"
                    Case 86 To 87
                        strResult = "+2 armor"
                    Case 88 To 89
                        strResult = "specific armor"
                    Case 90 To 91
                        strResult = "specific shield"
                    Case 92 To 100
                        ' For minor items, 92–100 is special. The loop then rolls again, and only
                        ' +1 or +2 rows can end it.
                        strResult = "special"
                End Select
            End If
            If strclass = "Medium" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 5
                        strResult = "+1 shield"
                    Case 6 To 10
                        strResult = "+1 armor"
                    Case 11 To 20
                        strResult = "+2 shield"
                    Case 21 To 30
                        strResult = "+2 armor"
                    Case 31 To 40
                        strResult = "+3 shield"
                    Case 41 To 50
                        strResult = "+3 armor"
                    Case 51 To 55
                        strResult = "+4 shield"
                    Case 56 To 57
                        strResult = "+4 armor"
                    Case 58 To 60
                        strResult = "specific armor"
                    Case 61 To 63
                        strResult = "specific shield"
                    ' For medium items, 64–100 is special, so more than a third of medium rolls go
                    ' round the loop at least once.
                    Case 64 To 100
                        strResult = "special"
                End Select
            End If
            If strclass = "Major" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 8
                        strResult = "+3 shield"
                    Case 9 To 16
                        strResult = "+3 armor"
                    Case 17 To 27
                        strResult = "+4 shield"
                    Case 28 To 38
                        strResult = "+4 armor"
                    Case 39 To 49
                        strResult = "+5 shield"
                    Case 50 To 57
                        strResult = "+5 armor"
                    Case 58 To 60
                        strResult = "specific armor"
                    Case 61 To 63
                        strResult = "specific shield"
                    Case 64 To 100
                        strResult = "special"
                End Select
            End If
            ' This is checked after the roll for every class, so a special from any class is
            ' remembered before the loop test.
            If strResult = "special" Then boolSpecial = True
        Loop While strResult = "special" Or (boolSpecial And strResult.StartsWith("specific"))

        ' The specific checks come first. Once the loop has ended, a specific row can only occur
        ' when no special was rolled.
        If strResult = "specific armor" Then
            DoSpecificArmour(strclass)
        ElseIf strResult = "specific shield" Then
            DoSpecificShield(strclass)
        ElseIf boolSpecial Then
            ' Mid(strResult, 2, 1) takes the single digit after the plus sign. For example, "+3
            ' shield" gives 3, which is passed as the enhancement bonus.
            DoSpecialAbility(strclass, CInt(Mid(strResult, 2, 1)))
        ElseIf strResult.EndsWith("shield") Then
            ' A plain row ending in "shield" goes to the shield sub with its bonus, for example
            ' "+2 shield" giving 2. Armour rows fall through to the Else.
            DoRandomShield(CInt(Mid(strResult, 2, 1)))
        Else
            DoRandomArmour(CInt(Mid(strResult, 2, 1)))
        End If
        ' The separator follows whichever sub was called, so one armour result ends with exactly
        ' one "-----".
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Adds one magic weapon from the Weapons table for strclass, then a "-----" separator. A +N
    ''' row rolls the weapon type; a special ability rolls the column again until a +N row comes
    ''' up, and its ability is listed above the weapon.
    ''' </summary>
    Private Sub DoMagicWeapon(ByVal strclass As String)
        ' Holds "+N", "specific" or "special". Mid reads the +N forms back as the bonus.
        Dim strResult As String = ""
        Dim boolSpecial As Boolean = False
        ' A d% roll for the weapon type. It is only rolled for +N results, so specific weapons
        ' skip it.
        Dim intType As Integer

        ' With the Weapons box clear, nothing is rolled or added.
        If Check_Weapons.Checked = False Then Exit Sub

        ' This works like the armour loop. A special sets boolSpecial, and the column is rolled
        ' again until a +N row comes up, with specific rows rolled again after a special.
        Do
            If strclass = "Minor" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 70
                        strResult = "+1"
                    Case 71 To 85
                        strResult = "+2"
                    Case 86 To 90
                        strResult = "specific"
                    Case 91 To 100
                        strResult = "special"
                End Select
            End If
            If strclass = "Medium" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 10
                        strResult = "+1"
                    Case 11 To 29
                        strResult = "+2"
                    Case 30 To 58
                        strResult = "+3"
                    Case 59 To 62
                        strResult = "+4"
                    Case 63 To 68
                        strResult = "specific"
                    Case 69 To 100
                        strResult = "special"
                End Select
            End If
            If strclass = "Major" Then
                Select Case CInt(Int(Rnd() * 100)) + 1
                    Case 1 To 20
                        strResult = "+3"
                    Case 21 To 38
                        strResult = "+4"
                    Case 39 To 49
                        strResult = "+5"
                    Case 50 To 63
                        strResult = "specific"
                    Case 64 To 100
                        strResult = "special"
                End Select
            End If
            ' boolSpecial never returns to False within a call, so at most one ability sub is
            ' called per weapon.
            If strResult = "special" Then boolSpecial = True
        Loop While strResult = "special" Or (boolSpecial And strResult = "specific")

        ' Specific weapons go straight to their own sub with the class and get no type roll and no
        ' special ability.
        If strResult = "specific" Then
            doSpecificWeapon(strclass)
        Else
            ' Weapon type: 01-70 common melee, 71-80 uncommon, 81-100 common ranged.
            intType = CInt(Int(Rnd() * 100)) + 1
            ' The ability is added before the weapon itself, so it appears above the weapon line.
            ' Types up to 80, both common melee and uncommon, use the melee ability table, and
            ' 81–100 use the ranged one.
            If boolSpecial And intType <= 80 Then DoSpecialAbilityMelee(strclass)
            If boolSpecial And intType > 80 Then DoSpecialAbilityRanged(strclass)
            ' The same intType that chose the ability table also chooses the weapon sub, so the
            ' ability and the weapon always belong to the same group.
            Select Case intType
                Case 1 To 70
                    ' Mid(strResult, 2) drops the plus sign. For example, "+4" becomes "4", and
                    ' CInt makes it 4.
                    DoCommonMeleeWeapon(strclass, CInt(Mid(strResult, 2)))
                Case 71 To 80
                    DoUncommonWeapon(strclass, CInt(Mid(strResult, 2)))
                Case 81 To 100
                    DoCommonRangedWeapon(strclass, CInt(Mid(strResult, 2)))
            End Select
        End If
        ' One separator closes the weapon, whether it was specific or had a special ability.
        Lst_Booty.Items.Add("-----")
    End Sub

    ''' <summary>
    ''' Returns the treasure level to roll on: the CR Class box, with levels above 20 using the
    ''' 20th-level row.
    ''' </summary>
    Private Function TreasureLevel() As Integer
        ' The CR Class value is converted to Integer and capped at 20. For example, 23 becomes 20,
        ' so DoCoins, DoGoods and doItems all use the 20th row, and doItems adds the extras on its
        ' own.
        Return Math.Min(CInt(Num_TClass.Value), 20)
    End Function

    ''' <summary>
    ''' Rolls intDice dice of intSides sides and returns their sum.
    ''' </summary>
    Private Function RollDice(ByVal intDice As Integer, ByVal intSides As Integer) As Integer
        Dim i As Integer
        ' Starts at 0, so zero or negative dice counts skip the loop and return 0.
        Dim intTotal As Integer = 0

        For i = 1 To intDice
            ' Each die gives 1 to intSides by the same truncation used for d%. For example, 2d6
            ' dice of 3 and 5 sum to 8.
            intTotal += CInt(Int(Rnd() * intSides)) + 1
        Next
        ' The sum of intDice dice runs from intDice to intDice times intSides, for example 4 to 16
        ' for 4d4.
        Return intTotal
    End Function

    ''' <summary>
    ''' Rolls a coin amount, such as 2d8 x 10 gp, and returns it with its coin type. Half standard
    ''' treasure halves it.
    ''' </summary>
    Private Function RollCoins(ByVal intDice As Integer, ByVal intSides As Integer, ByVal lngTimes As Long, ByVal strCoin As String) As String
        ' RollDice returns an Integer, which is multiplied by a Long, so the product is a Long and
        ' large multipliers such as 10000 fit. For example, 2d8 of 9 times 10 gives 90.
        Dim lngAmount As Long = RollDice(intDice, intSides) * lngTimes

        ' Half standard treasure is detected only by the box showing the text "1/2", and \ is
        ' integer division. Every multiplier DoCoins passes is at least 10, so the amount is even
        ' and halving loses nothing: 90 becomes 45.
        If Dom_StdType.Text = "1/2" Then lngAmount = lngAmount \ 2
        ' The Long is turned into text and joined to the coin suffix, for example "45 gp", which
        ' DoCoins then prefixes with "Coins: ".
        Return lngAmount & " " & strCoin
    End Function

End Class
