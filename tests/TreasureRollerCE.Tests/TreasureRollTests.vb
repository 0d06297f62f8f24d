Imports System.Text.RegularExpressions

' Roll: coins, goods and items from the treasure tables.
Public Class TreasureRollTests

    ''' <summary>
    ''' Exact first lines of item blocks, trailing spaces included: "Rod of " and "Wand of " keep a
    ''' space and "Staff of" has none. Contains compares whole strings, so these must match what the
    ''' roller lists character for character.
    ''' </summary>
    Private Shared ReadOnly ItemHeaders As String() = {"Potion:", "Magic Ring:", "Rod of ", "Staff of", "Wand of ", "Arcane Scroll of:", "Divine Scroll of:"}

    ' Rolls times times at level and standard type and returns every line listed.
    Private Shared Function RollMany(ByVal f As TreasureRollerCE.Form1, ByVal level As Integer, ByVal stdType As String, ByVal times As Integer) As List(Of List(Of String))
        ' Roll clears the booty list before each press, so each inner list holds the lines of one
        ' roll only.
        f.Num_TClass.Value = level
        f.Dom_StdType.Text = stdType
        Return Enumerable.Range(1, times).Select(Function(i) Roll(f)).ToList()
    End Function

    Private Shared Function Coins(ByVal lines As List(Of String)) As List(Of String)
        ' A roll at "2x" or "3x" lists one coin line per repeat, each either an amount or "No
        ' coins".
        Return lines.Where(Function(l) l.StartsWith("Coins: ") Or l = "No coins").ToList()
    End Function

    <Fact>
    Public Sub CoinsAreOneOfTheLevelsResultsWithinTheirDice()
        Using f = OpenForm()
            SetOptions(f, True, False)
            ' Inclusive min and max amount for each coin type at level 1.
            Dim bounds As New Dictionary(Of String, Integer()) From {{"cp", {1000, 6000}}, {"sp", {100, 800}}, {"gp", {20, 160}}, {"pp", {10, 40}}}
            Dim seen As New HashSet(Of String)
            For Each lines In RollMany(f, 1, "1x", 300)
                ' With only Coins ticked, each roll is exactly three lines: the coin line, the
                ' separator and the closing line.
                Assert.Equal({"-----", "===================="}, lines.Skip(1).ToArray())
                Dim m = Regex.Match(lines(0), "^Coins: (\d+) (cp|sp|gp|pp)$")
                If lines(0) = "No coins" Then
                    seen.Add("none")
                Else
                    Assert.True(m.Success, lines(0))
                    Assert.InRange(CInt(m.Groups(1).Value), bounds(m.Groups(2).Value)(0), bounds(m.Groups(2).Value)(1))
                    seen.Add(m.Groups(2).Value)
                End If
            Next
            ' The set drops repeats and the sort makes the order fixed. The test relies on 300
            ' rolls reaching every coin type and the no-coins result.
            Assert.Equal({"cp", "gp", "none", "pp", "sp"}, seen.OrderBy(Function(s) s).ToArray())

            For Each lines In RollMany(f, 13, "1x", 100)
                ' At level 13 copper and silver never appear.
                Assert.Matches("^(Coins: \d+ (gp|pp)|No coins)$", lines(0))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub StandardTypeHalvesOrRepeatsTheCoins()
        Using f = OpenForm()
            SetOptions(f, True, False)
            ' Each cap is half the level-1 maximum (6000/2 = 3000, 800/2 = 400, 160/2 = 80, 40/2 =
            ' 20). The floor is checked only as 1.
            Dim top As New Dictionary(Of String, Integer) From {{"cp", 3000}, {"sp", 400}, {"gp", 80}, {"pp", 20}}
            For Each line In RollMany(f, 1, "1/2", 200).SelectMany(Function(l) Coins(l))
                Dim m = Regex.Match(line, "^Coins: (\d+) (\w+)$")
                ' "No coins" fails the match and is skipped.
                If m.Success Then Assert.InRange(CInt(m.Groups(1).Value), 1, top(m.Groups(2).Value))
            Next
            ' "2x" yields two coin lines per roll and "3x" yields three.
            Assert.All(RollMany(f, 5, "2x", 20), Sub(l) Assert.Equal(2, Coins(l).Count))
            Assert.All(RollMany(f, 5, "3x", 20), Sub(l) Assert.Equal(3, Coins(l).Count))
        End Using
    End Sub

    <Fact>
    Public Sub GoodsGiveGemsOfTheirBandAndArtWithinTheTable()
        ' Each entry is an inclusive gp range and a pipe-separated list of gem names.
        Dim bands = {
            ({4, 16}, "banded agate|eye agate|moss agate|azurite|blue quartz|hematite|lapis lazuli|malachite|obsidian|rhodochrosite|tiger eye turquoise|freshwater (irregular) pearl"),
            ({20, 80}, "bloodstone|carnelian|chalcedony|chrysoprase|citrine|iolite|jasper|moonstone|onyx|peridot|rock crystal (clear quartz)|sard|sardonyx|rose quartz|smoky quartz|star rose quartz|zircon"),
            ({40, 160}, "amber|amethyst|chrysoberyl|coral|red garnet|brown-green garnet|jade|jet|white pearl|golden pearl|pink pearl|silver pearl|red spinel|red-brown spinel|deep green spinel|tourmaline"),
            ({200, 800}, "alexandrite|aquamarine|violet garnet|black pearl|deep blue spinel|golden yellow topaz"),
            ({400, 1600}, "emerald|white opal|black opal|fire opal|blue sapphire|fiery yellow corundum|rich purple corundum|blue star sapphire|black star sapphire|star ruby"),
            ({2000, 8000}, "clearest bright green emerald|blue-white diamond|canary diamond|pink diamond|brown diamond|blue diamond|jacinth")}
        Using f = OpenForm()
            SetOptions(f, False, True)
            Dim lines = RollMany(f, 20, "1x", 40).SelectMany(Function(l) l).ToList()
            Dim gems = lines.Where(Function(l) l.StartsWith("Gem: ")).ToList()
            Dim arts = lines.Where(Function(l) l.StartsWith("Art: ")).ToList()
            Assert.NotEmpty(gems)
            Assert.NotEmpty(arts)
            For Each gem In gems
                Dim m = Regex.Match(gem, "^Gem: (.+) \((\d+) gp\)$")
                ' Single throws unless the name appears in exactly one band. So a new gem name
                ' must be added to one band only.
                Dim band = bands.Single(Function(b) b.Item2.Split("|"c).Contains(m.Groups(1).Value))
                ' For example, "Gem: jade (100 gp)" belongs to the third band and passes because
                ' 40 ≤ 100 ≤ 160.
                Assert.InRange(CInt(m.Groups(2).Value), band.Item1(0), band.Item1(1))
            Next
            For Each art In arts
                Assert.InRange(CInt(Regex.Match(art, "^Art: (\d+) gp$").Groups(1).Value), 10, 12000)
            Next
            ' With Coins off, not even "No coins" is listed.
            Assert.DoesNotContain(lines, Function(l) l.StartsWith("Coins") Or l = "No coins")

            ' Level 1 mostly has no goods, and says so.
            Assert.Contains(RollMany(f, 1, "1x", 20), Function(l) l(0) = "No goods")
            SetOptions(f, True, False)
            ' With Goods off there are no gem or art lines and no "No goods" line either.
            Assert.DoesNotContain(RollMany(f, 20, "1x", 20).SelectMany(Function(l) l), Function(l) l.StartsWith("Gem") Or l.StartsWith("Art") Or l = "No goods")
        End Using
    End Sub

    <Fact>
    Public Sub ItemsAtLevel20GiveSeveralKindsEachEndingWithSeparator()
        Using f = OpenForm()
            SetOptions(f, False, False, "Mundane", "Armour", "Weapons", "Potions", "Rings", "Scrolls", "Wands", "Wonderous", "Rods", "Staff")
            Dim rolls = RollMany(f, 20, "1x", 60)
            For Each lines In rolls
                ' This reads the form's list, which after RollMany holds only the last roll, so it
                ' checks that roll each time. The next line checks every roll's separator before
                ' its closing line.
                Assert.Equal("====================", f.Lst_Booty.Items(f.Lst_Booty.Items.Count - 1))
                Assert.Equal("-----", lines(lines.Count - 2))
            Next
            ' After a roll the last line, the closing one, is selected.
            Assert.Equal(f.Lst_Booty.Items.Count - 1, f.Lst_Booty.SelectedIndex)
            ' Counts distinct item headers over all 60 rolls. At least 4 of the 7 kinds must
            ' appear.
            Dim kinds = rolls.SelectMany(Function(l) l).Where(Function(l) ItemHeaders.Contains(l)).Distinct().Count()
            Assert.True(kinds >= 4, kinds & " kinds")
        End Using
    End Sub

    <Fact>
    Public Sub MundaneItemsAtLevel1FollowTheirBox()
        Using f = OpenForm()
            SetOptions(f, False, False, "Mundane")
            ' SplitBlocks drops each roll's closing line and cuts at separators, so each block is
            ' one item or "No items".
            Dim blocks = RollMany(f, 1, "1x", 100).SelectMany(Function(l) SplitBlocks(l)).ToList()
            Assert.Contains(blocks, Function(b) b(0).StartsWith("Mundane: "))
            ' A block must either start with "Mundane: " or be exactly "No items".
            Assert.All(blocks, Sub(b) Assert.Matches("^(Mundane: .+|No items)$", String.Join("|", b)))
            ' At least one mundane item ends in a Small or Medium size, or in a count from 1 to 8
            ' followed by a word.
            Assert.Contains(blocks.Select(Function(b) b(0)), Function(l) Regex.IsMatch(l, "^Mundane: .+ \((Small|Medium)\)$|^Mundane: \w.* \([1-8] \w+\)$"))

            SetOptions(f, False, False, "Armour", "Weapons", "Potions", "Rings", "Scrolls", "Wands", "Wonderous", "Rods", "Staff")
            Assert.DoesNotContain(RollMany(f, 1, "1x", 100).SelectMany(Function(l) l), Function(l) l.StartsWith("Mundane"))
        End Using
    End Sub

    <Fact>
    Public Sub ArmourOnlyGivesArmourAndShields()
        Using f = OpenForm()
            SetOptions(f, False, False, "Armour")
            ' Level 24 gives many items per roll. Empty blocks are filtered out before the checks.
            Dim blocks = RollMany(f, 24, "1x", 40).SelectMany(Function(l) SplitBlocks(l)).Where(Function(b) b.Count > 0).ToList()
            ' The armour or shield line is last in its block and carries a bonus from +1 to +5.
            Assert.Contains(blocks, Function(b) Regex.IsMatch(b.Last(), "(Armour|Shield|Buckler|Plate|Mail|Shirt|Breastplate) \+[1-5]$"))
            ' Some blocks have lines above the armour, opening with a line that ends in a colon.
            Assert.Contains(blocks, Function(b) b.Count > 1 And b(0).EndsWith(":"))
            ' "(+" is the weapon format, such as "Battleaxe (+2)", so it must never appear with
            ' only Armour ticked.
            Assert.DoesNotContain(blocks.SelectMany(Function(b) b), Function(l) ItemHeaders.Contains(l) Or l.StartsWith("Mundane") Or l.Contains("(+"))
        End Using
    End Sub

    <Fact>
    Public Sub WeaponsOnlyGiveWeaponsWithTheirBonusAndAbilitiesAbove()
        Using f = OpenForm()
            SetOptions(f, False, False, "Weapons")
            Dim blocks = RollMany(f, 24, "1x", 40).SelectMany(Function(l) SplitBlocks(l)).Where(Function(b) b.Count > 0).ToList()
            ' A weapon line is any line with +1 to +5 that is not a bow's Str bonus. "(+2)" counts
            ' because it contains "+2".
            Dim isWeapon = Function(l As String) Regex.IsMatch(l, "\+[1-5]") And Not l.EndsWith("Str Bonus)")
            Assert.Contains(blocks, Function(b) b.Any(isWeapon))
            ' A weapon's special abilities stand above it; only a bow's Str bonus follows it.
            Assert.Contains(blocks, Function(b) b.Count > 1 And b.Any(isWeapon) And Not isWeapon(b(0)))
            For Each b In blocks.Where(Function(x) x.Any(isWeapon))
                ' Everything after the first weapon line in a block must be a Str bonus line.
                Assert.All(b.SkipWhile(Function(l) Not isWeapon(l)).Skip(1), Sub(l) Assert.EndsWith("Str Bonus)", l))
            Next
            ' No line may end with a comma.
            Assert.DoesNotContain(blocks.SelectMany(Function(b) b), Function(l) ItemHeaders.Contains(l) Or l.StartsWith("Mundane") Or l.EndsWith(","))
        End Using
    End Sub

    <Fact>
    Public Sub OneItemKindTickedListsOnlyThatKind()
        Using f = OpenForm()
            SetOptions(f, False, False, "Potions")
            Dim blocks = RollMany(f, 24, "1x", 40).SelectMany(Function(l) SplitBlocks(l)).ToList()
            Assert.Contains(blocks, Function(b) b(0) = "Potion:")
            ' Every block is "No items" or exactly two lines: the header and one potion.
            Assert.All(blocks, Sub(b) Assert.True(b(0) = "No items" Or (b(0) = "Potion:" And b.Count = 2), String.Join("|", b)))
        End Using
    End Sub

    <Fact>
    Public Sub LevelsAbove20AddTheirExtraMajorItems()
        Using f = OpenForm()
            SetOptions(f, False, False, "Mundane", "Armour", "Weapons", "Potions", "Rings", "Scrolls", "Wands", "Wonderous", "Rods", "Staff")
            ' Each roll at level 24 must give at least six blocks.
            Assert.All(RollMany(f, 24, "1x", 20), Sub(l) Assert.True(SplitBlocks(l).Count >= 6, SplitBlocks(l).Count & " items"))
        End Using
    End Sub

    <Fact>
    Public Sub EveryScrollHasItsHeaderAndEveryRodStaffAndWandItsName()
        Using f = OpenForm()
            SetOptions(f, False, False, "Scrolls")
            ' At "3x", 40 rolls must give 40 or more scroll blocks.
            Dim blocks = RollMany(f, 24, "3x", 40).SelectMany(Function(l) SplitBlocks(l)).ToList()
            Assert.True(blocks.Count >= 40, blocks.Count & " scrolls")
            Assert.All(blocks, Sub(b) Assert.Contains(b(0), {"Arcane Scroll of:", "Divine Scroll of:"}))
            Assert.Contains(blocks, Function(b) b(0) = "Divine Scroll of:")

            ' A d% value that matched no row left a bare header, and a cut wand name began in lower
            ' case or "(": every rod, staff and wand name starts with a capital letter.
            SetOptions(f, False, False, "Rods", "Staff", "Wands")
            blocks = RollMany(f, 24, "3x", 200).SelectMany(Function(l) SplitBlocks(l)).ToList()
            ' 200 rolls at "3x" must give at least 1000 blocks, or the sample is too thin for the
            ' checks below.
            Assert.True(blocks.Count >= 1000, blocks.Count & " rods, staffs and wands")
            Assert.Contains(blocks, Function(b) b(0) = "Wand of ")
            ' Bare headers fail on the count. AndAlso then stops before b(1) is read, so they fail
            ' the assertion rather than throwing.
            Assert.All(blocks, Sub(b) Assert.True({"Rod of ", "Staff of", "Wand of "}.Contains(b(0)) And b.Count >= 2 AndAlso Char.IsUpper(b(1)(0)), String.Join("|", b)))
        End Using
    End Sub

End Class
