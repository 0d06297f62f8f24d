' Drives the real Form1 as a user does: shows it, and closes any message box it opens.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module FormDriver

    Function OpenForm() As TreasureRollerCE.Form1
        Dim f As New TreasureRollerCE.Form1()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Runs action; until it returns, a timer closes the message box it shows (again on each tick,
    ' in case the box was not yet ready to close), and the box's text is returned (Nothing when
    ' no box was shown).
    Function CloseMessageBox(ByVal owner As Form, ByVal action As Action) As String
        Dim shown As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                For Each box In Application.OpenForms.Cast(Of Form)().Where(Function(o) o IsNot owner).ToList()
                    shown = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                    box.Close()
                Next
            End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return shown
    End Function

    ' Clears the booty list, presses Roll once and returns the lines it listed.
    Function Roll(ByVal f As TreasureRollerCE.Form1) As List(Of String)
        f.Btn_Clear.PerformClick()
        f.Btn_Roll.PerformClick()
        Return f.Lst_Booty.Items.Cast(Of String)().ToList()
    End Function

    ' The lines of one Roll split at each "-----" separator, without the closing "=====" line.
    Function SplitBlocks(ByVal lines As List(Of String)) As List(Of List(Of String))
        Dim result As New List(Of List(Of String)) From {New List(Of String)}
        For Each line In lines.Take(lines.Count - 1)
            If line = "-----" Then
                result.Add(New List(Of String))
            Else
                result.Last().Add(line)
            End If
        Next
        If result.Last().Count = 0 Then result.RemoveAt(result.Count - 1)
        Return result
    End Function

    ' Sets the Options boxes: Coins, Goods, Items, and the item kinds named in kinds
    ' (Mundane, Armour, Weapons, Potions, Rings, Scrolls, Wands, Wonderous, Rods, Staff).
    Sub SetOptions(ByVal f As TreasureRollerCE.Form1, ByVal coins As Boolean, ByVal goods As Boolean, ParamArray kinds() As String)
        f.CheckBox_Coins.Checked = coins
        f.CheckBox_Goods.Checked = goods
        f.CheckBox_Items.Checked = kinds.Length > 0
        Dim boxes As New Dictionary(Of String, CheckBox) From {
            {"Mundane", f.Check_Mundane}, {"Armour", f.Check_Armour}, {"Weapons", f.Check_Weapons},
            {"Potions", f.Check_Potions}, {"Rings", f.Check_Rings}, {"Scrolls", f.Check_Scrolls},
            {"Wands", f.Check_Wands}, {"Wonderous", f.Check_Wonderous}, {"Rods", f.Check_Rods},
            {"Staff", f.Check_Staff}}
        For Each kind In boxes.Keys
            boxes(kind).Checked = kinds.Contains(kind)
        Next
    End Sub

End Module
