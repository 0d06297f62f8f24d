' The experience calculator: picking levels, Calc, Add and Reset.
Public Class ExpCalculatorTests

    ''' <summary>
    ''' Every calculator test starts from this, so the calculator panel is already showing and the
    ''' Options and Exp Calculator menu items are disabled, as ScreenTests checks.
    ''' </summary>
    Private Shared Function OpenCalculator() As TreasureRollerCE.Form1
        Dim f = OpenForm()
        f.MenuItemExpCalc.PerformClick()
        Return f
    End Function

    ''' <summary>
    ''' Focusing a level box hides it and shows the level list in its place. OK must then hide the
    ''' list again. Passing Nothing leaves the list with no selection, so OK runs with no level
    ''' picked.
    ''' </summary>
    Private Shared Sub PickLevel(ByVal f As TreasureRollerCE.Form1, ByVal box As TextBox, ByVal level As String)
        box.Focus()
        ' Lets queued window messages, including those from the focus change, be handled before
        ' the visibility checks.
        Application.DoEvents()
        Assert.True(f.ListBox_Exp_ECL.Visible)
        Assert.False(box.Visible)
        f.ListBox_Exp_ECL.SelectedItem = level
        f.Button_Exp_ECL_OK.PerformClick()
        Assert.False(f.ListBox_Exp_ECL.Visible)
    End Sub

    ''' <summary>
    ''' ToList builds a new list, so a result kept in a variable is a snapshot that later Calc
    ''' presses do not change.
    ''' </summary>
    Private Shared Function Log(ByVal f As TreasureRollerCE.Form1) As List(Of String)
        Return f.ListBox_Exp_Kills.Items.Cast(Of String)().ToList()
    End Function

    <Fact>
    Public Sub PickingALevelWritesItIntoTheFocusedBox()
        Using f = OpenCalculator()
            ' The boxes are in player order, which is the order of the expected array checked
            ' further down.
            Dim boxes = {f.TextBox_Exp_P1, f.TextBox_Exp_p2, f.TextBox_Exp_P3, f.TextBox_Exp_P4, f.TextBox_Exp_P5, f.TextBox_Exp_P6}

            ' Box 1 still reads 1, so its pick fills the whole party.
            PickLevel(f, f.TextBox_Exp_P1, "7")
            Assert.All(boxes, Sub(b) Assert.Equal("7", b.Text))
            Assert.True(f.TextBox_Exp_P1.Visible And f.Button_Exp_Calc.Visible)

            ' After the first pick every box reads 7, not 1, so these picks change only their own
            ' box. Box 3 becomes 9 and box 1 becomes 4, which gives {4, 7, 9, 7, 7, 7}.
            PickLevel(f, f.TextBox_Exp_P3, "9")
            PickLevel(f, f.TextBox_Exp_P1, "4")
            Assert.Equal({"4", "7", "9", "7", "7", "7"}, boxes.Select(Function(b) b.Text).ToArray())

            ' Leaving for the roller with the list open, the calculator comes back with its boxes.
            f.TextBox_Exp_p2.Focus()
            Application.DoEvents()
            f.MenuItemRoller.PerformClick()
            f.MenuItemExpCalc.PerformClick()
            ' The list opened by focusing box 2 must not still be showing over the calculator.
            Assert.False(f.ListBox_Exp_ECL.Visible)
            Assert.True(boxes.All(Function(b) b.Visible) And f.Label_Exp_Ttl1.Visible)

            ' OK with no level picked empties box 1; a later pick on it still works.
            PickLevel(f, f.TextBox_Exp_P1, Nothing)
            PickLevel(f, f.TextBox_Exp_P1, "5")
            Assert.Equal("5", f.TextBox_Exp_P1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalcLogsEachTickedPlayersShareOfThePool()
        Using f = OpenCalculator()
            ' With three ticked players the pool of 3000 is divided by 3, so each share is 1000.
            ' Each share is logged on its own line after a dash separator and a header naming the
            ' foe count and CR.
            f.Num_EXP_CR.Value = 3
            f.Num_Exp_Foes.Value = 4
            f.TextBox_Exp_P1.Text = "5"
            f.TextBox_Exp_p2.Text = "5"
            f.TextBox_Exp_P3.Text = "5"
            f.Check_Exp_P1.Checked = True
            f.Check_Exp_P2.Checked = True
            f.Check_Exp_P3.Checked = True
            ' An unticked player's empty box does not stop the calculation.
            f.TextBox_Exp_P4.Text = ""
            ' Emptying the log first lets the assertion compare the whole list rather than only
            ' its tail.
            f.ListBox_Exp_Kills.Items.Clear()
            f.Button_Exp_Calc.PerformClick()

            Assert.Equal({"---------------------", "4 monster(s) at CR3:",
                          "Player 1: 1000 exp. (3000 / 3)", "Player 2: 1000 exp. (3000 / 3)", "Player 3: 1000 exp. (3000 / 3)"}, Log(f))
        End Using
    End Sub

    <Fact>
    Public Sub CalcAppliesTheBonusBeforeTheShareAndSkipsLevelsWorthNothing()
        Using f = OpenCalculator()
            ' CR 2 at level 6 is 450; 5% makes 472.5, which rounds to even: 472.
            f.Num_EXP_CR.Value = 2
            f.TextBox_Exp_P1.Text = "6"
            ' Player 2 is ticked but gets no line. The divisor is still 2, so 472 / 2 = 236 for
            ' player 1.
            f.TextBox_Exp_p2.Text = "20"
            f.Check_Exp_P1.Checked = True
            f.Check_Exp_P2.Checked = True
            f.Dom_ExpBonus.Text = "5%"
            f.Button_Exp_Calc.PerformClick()

            Assert.Equal("Player 1: 236 exp. (472 / 2)", Log(f).Last())
            Assert.DoesNotContain(Log(f), Function(l) l.StartsWith("Player 2"))
        End Using
    End Sub

    <Fact>
    Public Sub AddTotalsTheLastSharesAndResetClearsEverything()
        Using f = OpenCalculator()
            f.Num_EXP_CR.Value = 4
            f.TextBox_Exp_P1.Text = "4"
            f.TextBox_Exp_p2.Text = "4"
            f.Check_Exp_P1.Checked = True
            f.Check_Exp_P2.Checked = True
            f.Button_Exp_Calc.PerformClick()

            ' Each Add adds the last Calc's shares to the running totals, 600 a press here. Player
            ' 3 is unticked and stays at 0.
            f.Button_Exp_Add.PerformClick()
            Assert.Equal({"600", "600", "0"}, {f.Label_Exp_Ttl1.Text, f.Label_exp_Ttl2.Text, f.Label_Exp_Ttl3.Text})
            f.Button_Exp_Add.PerformClick()
            Assert.Equal({"1200", "1200", "0"}, {f.Label_Exp_Ttl1.Text, f.Label_exp_Ttl2.Text, f.Label_Exp_Ttl3.Text})

            ' Reset writes "000,000" into all six totals, which is a different text from the plain
            ' numbers that Add writes.
            f.Button_Exp_Reset.PerformClick()
            Assert.Empty(f.ListBox_Exp_Kills.Items)
            Assert.All({f.Label_Exp_Ttl1, f.Label_exp_Ttl2, f.Label_Exp_Ttl3, f.Label_Exp_Ttl4, f.Label_Exp_Ttl5, f.Label_Exp_Ttl6},
                       Sub(l) Assert.Equal("000,000", l.Text))

            ' The pending shares went with the reset, so Add now totals nothing.
            f.Button_Exp_Add.PerformClick()
            Assert.Equal("0", f.Label_Exp_Ttl1.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CalcWithNoPlayerTickedSaysSoAndLogsNothing()
        Using f = OpenCalculator()
            ' Snapshot taken before the press, for comparison afterwards.
            Dim before = Log(f)
            ' The message box would block the click. CloseMessageBox closes it and returns its
            ' text.
            Dim shown = CloseMessageBox(f, Sub() f.Button_Exp_Calc.PerformClick())
            Assert.Equal("You have no players selected", shown)
            Assert.Equal(before, Log(f))
        End Using
    End Sub

End Class
