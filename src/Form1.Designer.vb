Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItemMenu = New System.Windows.Forms.MenuItem
        Me.MenuItemExpCalc = New System.Windows.Forms.MenuItem
        Me.MenuItemRoller = New System.Windows.Forms.MenuItem
        Me.MenuItemExit = New System.Windows.Forms.MenuItem
        Me.MenuItemOption = New System.Windows.Forms.MenuItem
        Me.MenuItemAbout = New System.Windows.Forms.MenuItem
        Me.Lst_Booty = New System.Windows.Forms.ListBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Num_TClass = New System.Windows.Forms.NumericUpDown
        Me.Dom_StdType = New System.Windows.Forms.DomainUpDown
        Me.Btn_Clear = New System.Windows.Forms.Button
        Me.Btn_Roll = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Pan_Options = New System.Windows.Forms.Panel
        Me.Button_ok = New System.Windows.Forms.Button
        Me.CheckBox_Goods = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.CheckBox_Items = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.CheckBox_Coins = New System.Windows.Forms.CheckBox
        Me.Panel_Items = New System.Windows.Forms.Panel
        Me.Check_Staff = New System.Windows.Forms.CheckBox
        Me.Check_Rods = New System.Windows.Forms.CheckBox
        Me.Check_Wonderous = New System.Windows.Forms.CheckBox
        Me.Check_Wands = New System.Windows.Forms.CheckBox
        Me.Check_Scrolls = New System.Windows.Forms.CheckBox
        Me.Check_Rings = New System.Windows.Forms.CheckBox
        Me.Check_Potions = New System.Windows.Forms.CheckBox
        Me.Check_Weapons = New System.Windows.Forms.CheckBox
        Me.Check_Armour = New System.Windows.Forms.CheckBox
        Me.Check_Mundane = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel_Exp = New System.Windows.Forms.Panel
        Me.Button_Exp_Reset = New System.Windows.Forms.Button
        Me.Button_Exp_Add = New System.Windows.Forms.Button
        Me.ListBox_Exp_Kills = New System.Windows.Forms.ListBox
        Me.Button_Exp_Calc = New System.Windows.Forms.Button
        Me.Label_Exp_Ttl6 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl5 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl4 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl3 = New System.Windows.Forms.Label
        Me.Label_exp_Ttl2 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl1 = New System.Windows.Forms.Label
        Me.Button_Exp_ECL_OK = New System.Windows.Forms.Button
        Me.TextBox_Exp_P6 = New System.Windows.Forms.TextBox
        Me.TextBox_Exp_P5 = New System.Windows.Forms.TextBox
        Me.TextBox_Exp_P4 = New System.Windows.Forms.TextBox
        Me.TextBox_Exp_P3 = New System.Windows.Forms.TextBox
        Me.TextBox_Exp_p2 = New System.Windows.Forms.TextBox
        Me.TextBox_Exp_P1 = New System.Windows.Forms.TextBox
        Me.Label_Exp_Reward = New System.Windows.Forms.Label
        Me.Check_Exp_P6 = New System.Windows.Forms.CheckBox
        Me.Check_Exp_P5 = New System.Windows.Forms.CheckBox
        Me.Check_Exp_P4 = New System.Windows.Forms.CheckBox
        Me.Check_Exp_P3 = New System.Windows.Forms.CheckBox
        Me.Check_Exp_P2 = New System.Windows.Forms.CheckBox
        Me.Check_Exp_P1 = New System.Windows.Forms.CheckBox
        Me.Label_Exp_ECL = New System.Windows.Forms.Label
        Me.Label_Exp_Players = New System.Windows.Forms.Label
        Me.Label_Exp_CR = New System.Windows.Forms.Label
        Me.Num_Exp_Foes = New System.Windows.Forms.NumericUpDown
        Me.Label_Exp_Foes = New System.Windows.Forms.Label
        Me.Label_exp_Bonus = New System.Windows.Forms.Label
        Me.Dom_ExpBonus = New System.Windows.Forms.DomainUpDown
        Me.Num_EXP_CR = New System.Windows.Forms.NumericUpDown
        Me.ListBox_Exp_ECL = New System.Windows.Forms.ListBox
        Me.MainMenu1.MenuItems.Add(Me.MenuItemMenu)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemOption)
        Me.MainMenu1.MenuItems.Add(Me.MenuItemAbout)
        Me.MenuItemMenu.MenuItems.Add(Me.MenuItemExpCalc)
        Me.MenuItemMenu.MenuItems.Add(Me.MenuItemRoller)
        Me.MenuItemMenu.MenuItems.Add(Me.MenuItemExit)
        Me.MenuItemMenu.Text = "Menu"
        Me.MenuItemExpCalc.Text = "Exp Calculator"
        Me.MenuItemRoller.Enabled = False
        Me.MenuItemRoller.Text = "Treasure Roller"
        Me.MenuItemExit.Text = "Exit"
        Me.MenuItemOption.Text = "Options"
        Me.MenuItemAbout.Text = "About"
        Me.Lst_Booty.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Lst_Booty.Items.Add("Currently No Treasure.")
        Me.Lst_Booty.Items.Add("Select the CR for the monster.")
        Me.Lst_Booty.Items.Add("Select Standard Type (1/2, 1x, 2x, 3x).")
        Me.Lst_Booty.Items.Add("Tap Roll button to roll treasure.")
        Me.Lst_Booty.Items.Add("Tap Clear button to clear this screen.")
        Me.Lst_Booty.Items.Add("----------------------------------------")
        Me.Lst_Booty.Location = New System.Drawing.Point(8, 176)
        Me.Lst_Booty.Size = New System.Drawing.Size(224, 93)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Size = New System.Drawing.Size(240, 272)
        Me.Num_TClass.Location = New System.Drawing.Point(5, 56)
        Me.Num_TClass.Maximum = New Decimal(New Integer() {24, 0, 0, 0})
        Me.Num_TClass.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_TClass.Size = New System.Drawing.Size(59, 20)
        Me.Num_TClass.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Dom_StdType.Items.Add("1/2")
        Me.Dom_StdType.Items.Add("1x")
        Me.Dom_StdType.Items.Add("2x")
        Me.Dom_StdType.Items.Add("3x")
        Me.Dom_StdType.Location = New System.Drawing.Point(168, 56)
        Me.Dom_StdType.Size = New System.Drawing.Size(65, 20)
        Me.Dom_StdType.Text = "1x"
        Me.Btn_Clear.Location = New System.Drawing.Point(8, 144)
        Me.Btn_Clear.Size = New System.Drawing.Size(48, 24)
        Me.Btn_Clear.Text = "Clear"
        Me.Btn_Roll.Location = New System.Drawing.Point(184, 144)
        Me.Btn_Roll.Size = New System.Drawing.Size(48, 24)
        Me.Btn_Roll.Text = "Roll"
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(5, 32)
        Me.Label1.Size = New System.Drawing.Size(59, 20)
        Me.Label1.Text = "CR Class:"
        Me.Label2.Location = New System.Drawing.Point(168, 32)
        Me.Label2.Size = New System.Drawing.Size(65, 20)
        Me.Label2.Text = "Std Type:"
        Me.Pan_Options.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Pan_Options.Controls.Add(Me.Button_ok)
        Me.Pan_Options.Controls.Add(Me.CheckBox_Goods)
        Me.Pan_Options.Controls.Add(Me.Label4)
        Me.Pan_Options.Controls.Add(Me.CheckBox_Items)
        Me.Pan_Options.Controls.Add(Me.Label3)
        Me.Pan_Options.Controls.Add(Me.CheckBox_Coins)
        Me.Pan_Options.Location = New System.Drawing.Point(8, 208)
        Me.Pan_Options.Size = New System.Drawing.Size(224, 64)
        Me.Pan_Options.Visible = False
        Me.Button_ok.Location = New System.Drawing.Point(176, 32)
        Me.Button_ok.Size = New System.Drawing.Size(32, 24)
        Me.Button_ok.Text = "OK"
        Me.CheckBox_Goods.Checked = True
        Me.CheckBox_Goods.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Goods.Location = New System.Drawing.Point(64, 40)
        Me.CheckBox_Goods.Size = New System.Drawing.Size(56, 20)
        Me.CheckBox_Goods.Text = "Goods"
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(0, 24)
        Me.Label4.Size = New System.Drawing.Size(136, 16)
        Me.Label4.Text = "Select Items to Roll up:"
        Me.CheckBox_Items.Checked = True
        Me.CheckBox_Items.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Items.Location = New System.Drawing.Point(120, 40)
        Me.CheckBox_Items.Size = New System.Drawing.Size(56, 20)
        Me.CheckBox_Items.Text = "Items"
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular)
        Me.Label3.Size = New System.Drawing.Size(224, 24)
        Me.Label3.Text = "~~Options~~"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CheckBox_Coins.Checked = True
        Me.CheckBox_Coins.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox_Coins.Location = New System.Drawing.Point(8, 40)
        Me.CheckBox_Coins.Size = New System.Drawing.Size(56, 20)
        Me.CheckBox_Coins.Text = "Coins"
        Me.Panel_Items.BackColor = System.Drawing.Color.PaleTurquoise
        Me.Panel_Items.Controls.Add(Me.Check_Staff)
        Me.Panel_Items.Controls.Add(Me.Check_Rods)
        Me.Panel_Items.Controls.Add(Me.Check_Wonderous)
        Me.Panel_Items.Controls.Add(Me.Check_Wands)
        Me.Panel_Items.Controls.Add(Me.Check_Scrolls)
        Me.Panel_Items.Controls.Add(Me.Check_Rings)
        Me.Panel_Items.Controls.Add(Me.Check_Potions)
        Me.Panel_Items.Controls.Add(Me.Check_Weapons)
        Me.Panel_Items.Controls.Add(Me.Check_Armour)
        Me.Panel_Items.Controls.Add(Me.Check_Mundane)
        Me.Panel_Items.Controls.Add(Me.Label5)
        Me.Panel_Items.Location = New System.Drawing.Point(8, 48)
        Me.Panel_Items.Size = New System.Drawing.Size(224, 128)
        Me.Panel_Items.Visible = False
        Me.Check_Staff.Checked = True
        Me.Check_Staff.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Staff.Location = New System.Drawing.Point(120, 96)
        Me.Check_Staff.Text = "Staffs"
        Me.Check_Rods.Checked = True
        Me.Check_Rods.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Rods.Location = New System.Drawing.Point(120, 80)
        Me.Check_Rods.Text = "Rods"
        Me.Check_Wonderous.Checked = True
        Me.Check_Wonderous.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Wonderous.Location = New System.Drawing.Point(120, 64)
        Me.Check_Wonderous.Text = "Wonderous"
        Me.Check_Wands.Checked = True
        Me.Check_Wands.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Wands.Location = New System.Drawing.Point(120, 48)
        Me.Check_Wands.Text = "Wands"
        Me.Check_Scrolls.Checked = True
        Me.Check_Scrolls.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Scrolls.Location = New System.Drawing.Point(120, 32)
        Me.Check_Scrolls.Text = "Scrolls"
        Me.Check_Rings.Checked = True
        Me.Check_Rings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Rings.Location = New System.Drawing.Point(8, 96)
        Me.Check_Rings.Size = New System.Drawing.Size(80, 20)
        Me.Check_Rings.Text = "Rings"
        Me.Check_Potions.Checked = True
        Me.Check_Potions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Potions.Location = New System.Drawing.Point(8, 80)
        Me.Check_Potions.Size = New System.Drawing.Size(80, 20)
        Me.Check_Potions.Text = "Potions"
        Me.Check_Weapons.Checked = True
        Me.Check_Weapons.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Weapons.Location = New System.Drawing.Point(8, 64)
        Me.Check_Weapons.Size = New System.Drawing.Size(72, 20)
        Me.Check_Weapons.Text = "Weapons"
        Me.Check_Armour.Checked = True
        Me.Check_Armour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Armour.Location = New System.Drawing.Point(8, 48)
        Me.Check_Armour.Size = New System.Drawing.Size(72, 20)
        Me.Check_Armour.Text = "Armour"
        Me.Check_Mundane.Checked = True
        Me.Check_Mundane.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Check_Mundane.Location = New System.Drawing.Point(8, 32)
        Me.Check_Mundane.Size = New System.Drawing.Size(80, 20)
        Me.Check_Mundane.Text = "Mundane"
        Me.Label5.Location = New System.Drawing.Point(56, 0)
        Me.Label5.Size = New System.Drawing.Size(100, 32)
        Me.Label5.Text = "Include which type of items?"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Panel_Exp.BackColor = System.Drawing.Color.RosyBrown
        Me.Panel_Exp.Controls.Add(Me.Button_Exp_Reset)
        Me.Panel_Exp.Controls.Add(Me.Button_Exp_Add)
        Me.Panel_Exp.Controls.Add(Me.ListBox_Exp_Kills)
        Me.Panel_Exp.Controls.Add(Me.Button_Exp_Calc)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Ttl6)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Ttl5)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Ttl4)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Ttl3)
        Me.Panel_Exp.Controls.Add(Me.Label_exp_Ttl2)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Ttl1)
        Me.Panel_Exp.Controls.Add(Me.Button_Exp_ECL_OK)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_P6)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_P5)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_P4)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_P3)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_p2)
        Me.Panel_Exp.Controls.Add(Me.TextBox_Exp_P1)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Reward)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P6)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P5)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P4)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P3)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P2)
        Me.Panel_Exp.Controls.Add(Me.Check_Exp_P1)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_ECL)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Players)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_CR)
        Me.Panel_Exp.Controls.Add(Me.Num_Exp_Foes)
        Me.Panel_Exp.Controls.Add(Me.Label_Exp_Foes)
        Me.Panel_Exp.Controls.Add(Me.Label_exp_Bonus)
        Me.Panel_Exp.Controls.Add(Me.Dom_ExpBonus)
        Me.Panel_Exp.Controls.Add(Me.Num_EXP_CR)
        Me.Panel_Exp.Controls.Add(Me.ListBox_Exp_ECL)
        Me.Panel_Exp.Size = New System.Drawing.Size(240, 270)
        Me.Panel_Exp.Visible = False
        Me.Button_Exp_Reset.Location = New System.Drawing.Point(190, 40)
        Me.Button_Exp_Reset.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Reset.Text = "Reset"
        Me.Button_Exp_Add.Location = New System.Drawing.Point(190, 80)
        Me.Button_Exp_Add.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Add.Text = "Add"
        Me.ListBox_Exp_Kills.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.ListBox_Exp_Kills.Items.Add("Select players who earn pts.")
        Me.ListBox_Exp_Kills.Items.Add("Select the player ECL.")
        Me.ListBox_Exp_Kills.Items.Add("Select enemy count and CR.")
        Me.ListBox_Exp_Kills.Items.Add("If players deserve a bonus, select one.")
        Me.ListBox_Exp_Kills.Items.Add("Tap Calc to calculate exp reward")
        Me.ListBox_Exp_Kills.Items.Add("Tap Add to combine all exp earned")
        Me.ListBox_Exp_Kills.Items.Add("Reset will clear with box and exp.")
        Me.ListBox_Exp_Kills.Items.Add("--------------------------------------")
        Me.ListBox_Exp_Kills.Location = New System.Drawing.Point(8, 188)
        Me.ListBox_Exp_Kills.Size = New System.Drawing.Size(224, 80)
        Me.Button_Exp_Calc.Location = New System.Drawing.Point(190, 120)
        Me.Button_Exp_Calc.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Calc.Text = "Calc"
        Me.Label_Exp_Ttl6.Location = New System.Drawing.Point(120, 112)
        Me.Label_Exp_Ttl6.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl6.Text = "000,000"
        Me.Label_Exp_Ttl5.Location = New System.Drawing.Point(120, 96)
        Me.Label_Exp_Ttl5.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl5.Text = "000,000"
        Me.Label_Exp_Ttl4.Location = New System.Drawing.Point(120, 80)
        Me.Label_Exp_Ttl4.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl4.Text = "000,000"
        Me.Label_Exp_Ttl3.Location = New System.Drawing.Point(120, 64)
        Me.Label_Exp_Ttl3.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl3.Text = "000,000"
        Me.Label_exp_Ttl2.Location = New System.Drawing.Point(120, 48)
        Me.Label_exp_Ttl2.Size = New System.Drawing.Size(72, 21)
        Me.Label_exp_Ttl2.Text = "000,000"
        Me.Label_Exp_Ttl1.Location = New System.Drawing.Point(120, 32)
        Me.Label_Exp_Ttl1.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl1.Text = "000,000"
        Me.Button_Exp_ECL_OK.Location = New System.Drawing.Point(120, 64)
        Me.Button_Exp_ECL_OK.Size = New System.Drawing.Size(40, 24)
        Me.Button_Exp_ECL_OK.Text = "OK"
        Me.Button_Exp_ECL_OK.Visible = False
        Me.TextBox_Exp_P6.Location = New System.Drawing.Point(80, 112)
        Me.TextBox_Exp_P6.MaxLength = 3
        Me.TextBox_Exp_P6.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_P6.Text = "1"
        Me.TextBox_Exp_P5.Location = New System.Drawing.Point(80, 96)
        Me.TextBox_Exp_P5.MaxLength = 3
        Me.TextBox_Exp_P5.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_P5.Text = "1"
        Me.TextBox_Exp_P4.Location = New System.Drawing.Point(80, 80)
        Me.TextBox_Exp_P4.MaxLength = 3
        Me.TextBox_Exp_P4.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_P4.Text = "1"
        Me.TextBox_Exp_P3.Location = New System.Drawing.Point(80, 64)
        Me.TextBox_Exp_P3.MaxLength = 3
        Me.TextBox_Exp_P3.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_P3.Text = "1"
        Me.TextBox_Exp_p2.Location = New System.Drawing.Point(80, 48)
        Me.TextBox_Exp_p2.MaxLength = 3
        Me.TextBox_Exp_p2.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_p2.Text = "1"
        Me.TextBox_Exp_P1.Location = New System.Drawing.Point(80, 32)
        Me.TextBox_Exp_P1.MaxLength = 3
        Me.TextBox_Exp_P1.Size = New System.Drawing.Size(24, 22)
        Me.TextBox_Exp_P1.Text = "1"
        Me.Label_Exp_Reward.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Reward.Location = New System.Drawing.Point(120, 16)
        Me.Label_Exp_Reward.Size = New System.Drawing.Size(64, 16)
        Me.Label_Exp_Reward.Text = "Exp Earned"
        Me.Check_Exp_P6.Location = New System.Drawing.Point(8, 112)
        Me.Check_Exp_P6.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P6.Text = "Player 6"
        Me.Check_Exp_P5.Location = New System.Drawing.Point(8, 96)
        Me.Check_Exp_P5.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P5.Text = "Player 5"
        Me.Check_Exp_P4.Location = New System.Drawing.Point(8, 80)
        Me.Check_Exp_P4.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P4.Text = "Player 4"
        Me.Check_Exp_P3.Location = New System.Drawing.Point(8, 64)
        Me.Check_Exp_P3.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P3.Text = "Player 3"
        Me.Check_Exp_P2.Location = New System.Drawing.Point(8, 48)
        Me.Check_Exp_P2.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P2.Text = "Player 2"
        Me.Check_Exp_P1.Location = New System.Drawing.Point(8, 32)
        Me.Check_Exp_P1.Size = New System.Drawing.Size(64, 20)
        Me.Check_Exp_P1.Text = "Player 1"
        Me.Label_Exp_ECL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_ECL.Location = New System.Drawing.Point(75, 3)
        Me.Label_Exp_ECL.Size = New System.Drawing.Size(40, 24)
        Me.Label_Exp_ECL.Text = "Player ECL"
        Me.Label_Exp_ECL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label_Exp_Players.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Players.Location = New System.Drawing.Point(8, 3)
        Me.Label_Exp_Players.Size = New System.Drawing.Size(56, 27)
        Me.Label_Exp_Players.Text = "Player Helped?"
        Me.Label_Exp_Players.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label_Exp_CR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_CR.Location = New System.Drawing.Point(72, 144)
        Me.Label_Exp_CR.Size = New System.Drawing.Size(58, 16)
        Me.Label_Exp_CR.Text = "Enemy CR"
        Me.Label_Exp_CR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Num_Exp_Foes.Location = New System.Drawing.Point(8, 165)
        Me.Num_Exp_Foes.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Num_Exp_Foes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_Exp_Foes.Size = New System.Drawing.Size(50, 20)
        Me.Num_Exp_Foes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Label_Exp_Foes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Foes.Location = New System.Drawing.Point(8, 136)
        Me.Label_Exp_Foes.Size = New System.Drawing.Size(50, 24)
        Me.Label_Exp_Foes.Text = "Enemy Count"
        Me.Label_Exp_Foes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label_exp_Bonus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_exp_Bonus.Location = New System.Drawing.Point(136, 144)
        Me.Label_exp_Bonus.Size = New System.Drawing.Size(56, 16)
        Me.Label_exp_Bonus.Text = "Bonus %"
        Me.Dom_ExpBonus.Items.Add("50%")
        Me.Dom_ExpBonus.Items.Add("33%")
        Me.Dom_ExpBonus.Items.Add("25%")
        Me.Dom_ExpBonus.Items.Add("10%")
        Me.Dom_ExpBonus.Items.Add("5%")
        Me.Dom_ExpBonus.Items.Add("0%")
        Me.Dom_ExpBonus.Location = New System.Drawing.Point(136, 165)
        Me.Dom_ExpBonus.Size = New System.Drawing.Size(64, 20)
        Me.Dom_ExpBonus.Text = "0%"
        Me.Num_EXP_CR.Location = New System.Drawing.Point(72, 165)
        Me.Num_EXP_CR.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Num_EXP_CR.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_EXP_CR.Size = New System.Drawing.Size(50, 20)
        Me.Num_EXP_CR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ListBox_Exp_ECL.Items.Add("1")
        Me.ListBox_Exp_ECL.Items.Add("2")
        Me.ListBox_Exp_ECL.Items.Add("3")
        Me.ListBox_Exp_ECL.Items.Add("4")
        Me.ListBox_Exp_ECL.Items.Add("5")
        Me.ListBox_Exp_ECL.Items.Add("6")
        Me.ListBox_Exp_ECL.Items.Add("7")
        Me.ListBox_Exp_ECL.Items.Add("8")
        Me.ListBox_Exp_ECL.Items.Add("9")
        Me.ListBox_Exp_ECL.Items.Add("10")
        Me.ListBox_Exp_ECL.Items.Add("11")
        Me.ListBox_Exp_ECL.Items.Add("12")
        Me.ListBox_Exp_ECL.Items.Add("13")
        Me.ListBox_Exp_ECL.Items.Add("14")
        Me.ListBox_Exp_ECL.Items.Add("15")
        Me.ListBox_Exp_ECL.Items.Add("16")
        Me.ListBox_Exp_ECL.Items.Add("17")
        Me.ListBox_Exp_ECL.Items.Add("18")
        Me.ListBox_Exp_ECL.Items.Add("19")
        Me.ListBox_Exp_ECL.Items.Add("20")
        Me.ListBox_Exp_ECL.Location = New System.Drawing.Point(80, 32)
        Me.ListBox_Exp_ECL.Size = New System.Drawing.Size(40, 100)
        Me.ListBox_Exp_ECL.Visible = False
        Me.Controls.Add(Me.Panel_Exp)
        Me.Controls.Add(Me.Lst_Booty)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Btn_Clear)
        Me.Controls.Add(Me.Btn_Roll)
        Me.Controls.Add(Me.Dom_StdType)
        Me.Controls.Add(Me.Num_TClass)
        Me.Controls.Add(Me.Pan_Options)
        Me.Controls.Add(Me.Panel_Items)
        Me.Controls.Add(Me.PictureBox1)
        Me.ClientSize = New System.Drawing.Size(240, 272)
        Me.Menu = Me.MainMenu1
        Me.Text = "Treasure Roller"
    End Sub

#End Region

End Class
