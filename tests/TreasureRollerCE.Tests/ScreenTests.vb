' The roller screen, its menus and the Options panel.
Public Class ScreenTests

    <Fact>
    Public Sub StartShowsTitleMenuAndPicture()
        Using f = OpenForm()
            Assert.Equal("Treasure Roller", f.Text)
            ' Both menu levels are checked for exact item count and order, so inserting or
            ' reordering an item fails here.
            Assert.Equal({"Menu", "Options", "About"}, f.Menu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
            Assert.Equal({"Exp Calculator", "Treasure Roller", "Exit"}, f.MenuItemMenu.MenuItems.Cast(Of MenuItem)().Select(Function(m) m.Text).ToArray())
            Assert.NotNull(f.PictureBox1.Image)
            Assert.True(f.PictureBox1.Visible)
            ' The booty list must lie wholly inside the form's client area.
            Assert.True(f.ClientRectangle.Contains(f.Lst_Booty.Bounds))
        End Using
    End Sub

    <Fact>
    Public Sub ClearEmptiesTheBootyList()
        Using f = OpenForm()
            f.Btn_Roll.PerformClick()
            f.Btn_Clear.PerformClick()
            Assert.Empty(f.Lst_Booty.Items)
        End Using
    End Sub

    <Fact>
    Public Sub OptionsMenuSwapsThePanelWithTheRollerControls()
        Using f = OpenForm()
            f.MenuItemOption.PerformClick()
            Assert.True(f.Pan_Options.Visible)
            ' Or makes the assertion fail if any one roller control is still visible.
            Assert.False(f.Lst_Booty.Visible Or f.Btn_Roll.Visible Or f.Btn_Clear.Visible Or f.Num_TClass.Visible Or f.Dom_StdType.Visible)

            ' While Options is open, Panel_Items follows the Items check box in both directions.
            f.CheckBox_Items.CheckState = CheckState.Unchecked
            Assert.False(f.Panel_Items.Visible)
            f.CheckBox_Items.CheckState = CheckState.Checked
            Assert.True(f.Panel_Items.Visible)

            ' A second menu click closes Options. It hides Panel_Items even though Items is still
            ' checked, and restores every roller control.
            f.MenuItemOption.PerformClick()
            Assert.False(f.Pan_Options.Visible Or f.Panel_Items.Visible)
            Assert.True(f.Lst_Booty.Visible And f.Btn_Roll.Visible And f.Btn_Clear.Visible And f.Num_TClass.Visible And f.Dom_StdType.Visible)

            f.MenuItemOption.PerformClick()
            ' OK also closes the panel and restores the roller.
            f.Button_ok.PerformClick()
            Assert.False(f.Pan_Options.Visible)
            Assert.True(f.Lst_Booty.Visible And f.Btn_Roll.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub ExpCalculatorMenuShowsCalculatorAndRollerMenuHidesIt()
        Using f = OpenForm()
            f.MenuItemExpCalc.PerformClick()
            Assert.True(f.Panel_Exp.Visible)
            ' The calculator and the roller each disable their own menu entry and enable the
            ' other.
            Assert.False(f.MenuItemOption.Enabled Or f.MenuItemExpCalc.Enabled)
            Assert.True(f.MenuItemRoller.Enabled)

            f.MenuItemRoller.PerformClick()
            Assert.False(f.Panel_Exp.Visible)
            Assert.True(f.MenuItemOption.Enabled And f.MenuItemExpCalc.Enabled)
            Assert.False(f.MenuItemRoller.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsItsMessage()
        Using f = OpenForm()
            ' Only the version phrase is checked, so the rest of the About text may change freely.
            Dim shown = CloseMessageBox(f, Sub() f.MenuItemAbout.PerformClick())
            Assert.Contains("version 2.0", shown)
        End Using
    End Sub

End Class
