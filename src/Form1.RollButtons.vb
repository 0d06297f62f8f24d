Option Strict Off
Option Explicit On
Partial Public Class Form1
	Inherits System.Windows.Forms.Form
	
	
	' btn_roll_click executes when we press roll
	Private Sub Btn_Roll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Roll.Click
		
		' Seed the random number generator before rolling
		
		Randomize()
		
		' Dom_StdType.Text is the treasure multiplier chosen in the
		' domain up/down menu.
		
		If Dom_StdType.Text = "1/2" Then
			DoCoins()
			DoGoods()
			doItems()
		End If
		
		
		If Dom_StdType.Text = "1x" Then
			DoCoins()
			DoGoods()
			doItems()
		End If
		
		
		If Dom_StdType.Text = "2x" Then
			DoCoins()
			DoCoins()
			DoGoods()
			DoGoods()
			doItems()
			doItems()
		End If
		
		
		If Dom_StdType.Text = "3x" Then
			DoCoins()
			DoGoods()
			doItems()
			
			
			DoCoins()
			DoGoods()
			doItems()
			
			
			DoCoins()
			DoGoods()
			doItems()
		End If
		
		
		' This is added even when no multiplier matched, so every press ends with one separator.
		Lst_Booty.Items.Add("====================")
		Lst_Booty.Focus()
		' The separator was just added, so Count is at least 1 and the index is never -1.
		' Selecting the last entry keeps the newest roll in view.
		Lst_Booty.SelectedIndex = Lst_Booty.Items.Count - 1
		
	End Sub
	
	
	' If we're loading a new dungeon, or re-rolling, we need to clear
	' the list - because all the booty gets re-assigned anyway.
	
	Private Sub Btn_Clear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_Clear.Click
		
		Lst_Booty.Items.Clear()
		
	End Sub
End Class
