' Switches the form between three views by setting control visibility and z-order: the roller
' (booty list, roll and clear buttons, the two pickers and their labels), an options panel, and a
' calculator panel, along with exit and about menu items. The options and calculator menu items
' are turned off while the calculator is up, and only the roller item turns them back on. Inside
' the calculator, focusing any of the six boxes stores that box's number, 1 to 6, in intECLOpen
' and swaps the boxes, totals and buttons for a pick list. The list's OK button writes the picked
' text into the box that number names, restores the layout and sets intECLOpen back to 0. The OK
' handler therefore depends on a GotFocus handler having run first, and a value of 0 makes it only
' restore the layout.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Objects and Constants "


#End Region 'Objects and Constants 

#Region " Sub Routines "

#Region "Click Routines"

    Private Sub CheckBox_Items_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Items.CheckStateChanged
        ' The item panel follows the check box. A checked box shows it and an unchecked box hides
        ' it. The two separate tests together cover both states.
        If CheckBox_Items.Checked = True Then
            Panel_Items.Visible = True
        End If
        If CheckBox_Items.Checked = False Then
            Panel_Items.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' This fires on every change, checking or unchecking, and always hides the item panel. This
    ''' happens even if CheckBox_Items is still checked, and the panel stays hidden until
    ''' CheckBox_Items changes again.
    ''' </summary>
    Private Sub CheckBox_Goods_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Goods.CheckStateChanged
        Panel_Items.Visible = False
    End Sub

    ''' <summary>
    ''' Like the goods handler, any change here hides the item panel whatever the new state or the
    ''' state of CheckBox_Items.
    ''' </summary>
    Private Sub CheckBox_Coins_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox_Coins.CheckStateChanged
        Panel_Items.Visible = False
    End Sub

    ''' <summary>
    ''' Closes the options view and shows the roller controls again. It shows the same set that
    ''' MenuItemOption_Click hides, so the two must be kept in step when a roller control is added.
    ''' The item panel is hidden too, so it is never left over the roller.
    ''' </summary>
    Private Sub Button_ok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ok.Click
        Pan_Options.Visible = False
        Panel_Items.Visible = False
        Lst_Booty.Visible = True
        Btn_Roll.Visible = True
        Btn_Clear.Visible = True
        Num_TClass.Visible = True
        Dom_StdType.Visible = True
        Label1.Visible = True
        Label2.Visible = True
    End Sub

    ''' <summary>
    ''' Shows a fixed information box with a single OK button, and nothing on the form changes.
    ''' </summary>
    Private Sub MenuItemAbout_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemAbout.Click
        MsgBox("Comments, suggestions and paypal donations can be made to contact@mail.example    version 2.0", MsgBoxStyle.OKOnly + MsgBoxStyle.Information, "D&D Treasure Roller")
    End Sub

    ''' <summary>
    ''' Application.Exit ends the application's message loops, which closes this form and any other
    ''' open forms.
    ''' </summary>
    Private Sub MenuItemExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemExit.Click
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Toggles between the options view and the roller view, using the options panel's visibility
    ''' as the only state. Opening hides every roller control, and closing shows them again exactly
    ''' as Button_ok_Click does. The item panel is hidden in both branches, so options always open
    ''' with it hidden even when CheckBox_Items is checked, until that box changes again.
    ''' </summary>
    Private Sub MenuItemOption_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOption.Click
        If Pan_Options.Visible = False Then
            Pan_Options.Visible = True
            Lst_Booty.Visible = False
            Btn_Roll.Visible = False
            Btn_Clear.Visible = False
            Num_TClass.Visible = False
            Dom_StdType.Visible = False
            Label1.Visible = False
            Label2.Visible = False
            Panel_Items.Visible = False
        ElseIf Pan_Options.Visible = True Then
            Pan_Options.Visible = False
            Lst_Booty.Visible = True
            Btn_Roll.Visible = True
            Btn_Clear.Visible = True
            Num_TClass.Visible = True
            Dom_StdType.Visible = True
            Label1.Visible = True
            Label2.Visible = True
            Panel_Items.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the calculator over the roller. The options and calculator menu items stay disabled
    ''' until the roller item is clicked, so the options panel can't be toggled underneath it. The
    ''' list and OK button are always hidden here, so the calculator opens with the buttons, boxes
    ''' and totals showing.
    ''' </summary>
    Private Sub MenuItemExpCalc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemExpCalc.Click
        MenuItemOption.Enabled = False
        MenuItemExpCalc.Enabled = False
        MenuItemRoller.Enabled = True
        Panel_Exp.BringToFront()
        Panel_Exp.Visible = True
        Button_Exp_ECL_OK.Visible = False
        Button_Exp_ECL_OK.SendToBack()
        ListBox_Exp_ECL.SendToBack()
        ListBox_Exp_ECL.Visible = False
        Button_Exp_Add.BringToFront()
        Button_Exp_Add.Visible = True
        Button_Exp_Calc.BringToFront()
        Button_Exp_Calc.Visible = True
        Button_Exp_Reset.BringToFront()
        Button_Exp_Reset.Visible = True
        ' A list left open when the roller was picked hid the boxes and totals; they are restored
        ' as its OK button restores them, with no box to write the pick to.
        intECLOpen = 0
        Call Button_Exp_ECL_OK_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Hides the calculator panel and hands control back to the roller by re-enabling the options
    ''' and calculator items and disabling itself. The controls inside the panel are left as they
    ''' are, including an open pick list and intECLOpen. MenuItemExpCalc_Click tidies these up the
    ''' next time the calculator opens.
    ''' </summary>
    Private Sub MenuItemRoller_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemRoller.Click
        MenuItemOption.Enabled = True
        MenuItemExpCalc.Enabled = True
        MenuItemRoller.Enabled = False
        Panel_Exp.SendToBack()
        Panel_Exp.Visible = False
    End Sub

    ''' <summary>
    ''' Focusing the first box opens the pick list for it. intECLOpen records box 1 so the OK
    ''' handler knows where to write. Every box, total and calculator button is sent back and
    ''' hidden, and then the list and its OK button are brought to the front and shown in the freed
    ''' space.
    ''' </summary>
    Private Sub TextBox_Exp_P1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_P1.GotFocus
        intECLOpen = 1
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ' Focus is moved to the list so the keyboard works on it at once. The box that just took
        ' focus is now hidden.
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Same swap as the first box's handler, with intECLOpen set to 2 so the pick goes into the
    ''' second box.
    ''' </summary>
    Private Sub TextBox_Exp_p2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_p2.GotFocus
        intECLOpen = 2
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Same swap, with intECLOpen set to 3 for the third box.
    ''' </summary>
    Private Sub TextBox_Exp_P3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_P3.GotFocus
        intECLOpen = 3
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Same swap, with intECLOpen set to 4 for the fourth box.
    ''' </summary>
    Private Sub TextBox_Exp_P4_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_P4.GotFocus
        intECLOpen = 4
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Same swap, with intECLOpen set to 5 for the fifth box.
    ''' </summary>
    Private Sub TextBox_Exp_P5_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_P5.GotFocus
        intECLOpen = 5
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Same swap, with intECLOpen set to 6 for the sixth box. The pick list still ends up in front
    ''' with focus, as in the other five handlers.
    ''' </summary>
    Private Sub TextBox_Exp_P6_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Exp_P6.GotFocus
        intECLOpen = 6
        TextBox_Exp_P1.SendToBack()
        TextBox_Exp_P1.Visible = False
        TextBox_Exp_p2.SendToBack()
        TextBox_Exp_p2.Visible = False
        TextBox_Exp_P3.SendToBack()
        TextBox_Exp_P3.Visible = False
        TextBox_Exp_P4.SendToBack()
        TextBox_Exp_P4.Visible = False
        TextBox_Exp_P5.SendToBack()
        TextBox_Exp_P5.Visible = False
        TextBox_Exp_P6.SendToBack()
        TextBox_Exp_P6.Visible = False
        Label_Exp_Ttl1.SendToBack()
        Label_Exp_Ttl1.Visible = False
        Label_exp_Ttl2.SendToBack()
        Label_exp_Ttl2.Visible = False
        Label_Exp_Ttl3.SendToBack()
        Label_Exp_Ttl3.Visible = False
        Label_Exp_Ttl4.SendToBack()
        Label_Exp_Ttl4.Visible = False
        Label_Exp_Ttl5.SendToBack()
        Label_Exp_Ttl5.Visible = False
        Label_Exp_Ttl6.SendToBack()
        Label_Exp_Ttl6.Visible = False
        Button_Exp_Reset.SendToBack()
        Button_Exp_Reset.Visible = False
        Button_Exp_Calc.Visible = False
        Button_Exp_Calc.SendToBack()
        Button_Exp_Add.Visible = False
        Button_Exp_Add.SendToBack()
        Button_Exp_Add.BringToFront()
        ListBox_Exp_ECL.BringToFront()
        ListBox_Exp_ECL.Visible = True
        Button_Exp_ECL_OK.BringToFront()
        Button_Exp_ECL_OK.Visible = True
        ListBox_Exp_ECL.Focus()
    End Sub

    ''' <summary>
    ''' Writes the list's current text into the box named by intECLOpen and then undoes the swap
    ''' made by the GotFocus handlers. Any value outside 1 to 6, including the 0 passed in by
    ''' MenuItemExpCalc_Click, matches no case, so nothing is written and only the layout is
    ''' restored.
    ''' </summary>
    Private Sub Button_Exp_ECL_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_Exp_ECL_OK.Click
        Select Case intECLOpen
            Case 1
                If Val(TextBox_Exp_P1.Text) = 1 Then
                    TextBox_Exp_p2.Text = ListBox_Exp_ECL.Text
                    TextBox_Exp_P3.Text = ListBox_Exp_ECL.Text
                    TextBox_Exp_P4.Text = ListBox_Exp_ECL.Text
                    TextBox_Exp_P5.Text = ListBox_Exp_ECL.Text
                    TextBox_Exp_P6.Text = ListBox_Exp_ECL.Text
                End If
                TextBox_Exp_P1.Text = ListBox_Exp_ECL.Text
            Case 2
                TextBox_Exp_p2.Text = ListBox_Exp_ECL.Text
            Case 3
                TextBox_Exp_P3.Text = ListBox_Exp_ECL.Text
            Case 4
                TextBox_Exp_P4.Text = ListBox_Exp_ECL.Text
            Case 5
                TextBox_Exp_P5.Text = ListBox_Exp_ECL.Text
            Case 6
                TextBox_Exp_P6.Text = ListBox_Exp_ECL.Text
        End Select
        ' The restore mirrors the GotFocus handlers in reverse. The list and its button go back
        ' and are hidden, and each box, total and calculator button is brought forward and shown.
        ' Any control added to one side has to be added to the other.
        ListBox_Exp_ECL.SendToBack()
        ListBox_Exp_ECL.Visible = False
        Button_Exp_ECL_OK.SendToBack()
        Button_Exp_ECL_OK.Visible = False
        TextBox_Exp_P1.BringToFront()
        TextBox_Exp_P1.Visible = True
        TextBox_Exp_p2.BringToFront()
        TextBox_Exp_p2.Visible = True
        TextBox_Exp_P3.BringToFront()
        TextBox_Exp_P3.Visible = True
        TextBox_Exp_P4.BringToFront()
        TextBox_Exp_P4.Visible = True
        TextBox_Exp_P5.BringToFront()
        TextBox_Exp_P5.Visible = True
        TextBox_Exp_P6.BringToFront()
        TextBox_Exp_P6.Visible = True
        Label_Exp_Ttl1.BringToFront()
        Label_Exp_Ttl1.Visible = True
        Label_exp_Ttl2.BringToFront()
        Label_exp_Ttl2.Visible = True
        Label_Exp_Ttl3.BringToFront()
        Label_Exp_Ttl3.Visible = True
        Label_Exp_Ttl4.BringToFront()
        Label_Exp_Ttl4.Visible = True
        Label_Exp_Ttl5.BringToFront()
        Label_Exp_Ttl5.Visible = True
        Label_Exp_Ttl6.BringToFront()
        Label_Exp_Ttl6.Visible = True
        Button_Exp_Reset.BringToFront()
        Button_Exp_Reset.Visible = True
        Button_Exp_Calc.Visible = True
        Button_Exp_Calc.BringToFront()
        Button_Exp_Add.Visible = True
        Button_Exp_Add.BringToFront()
        ' Clearing the box number means a later call with no box open, such as from
        ' MenuItemExpCalc_Click, cannot write a stale pick into the last box used.
        intECLOpen = 0
    End Sub

#End Region 'Click Routines

#End Region 'Sub Routines

End Class
