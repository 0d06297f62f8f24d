Partial Class Form2
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Num_EXP_CR As System.Windows.Forms.NumericUpDown
    Friend WithEvents Num_Exp_Foes As System.Windows.Forms.NumericUpDown
    Friend WithEvents Dom_ExpBonus As System.Windows.Forms.DomainUpDown
    Friend WithEvents Label_Exp_CR As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Foes As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Players As System.Windows.Forms.Label
    Friend WithEvents Check_Exp_P1 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P2 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P4 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P5 As System.Windows.Forms.CheckBox
    Friend WithEvents Check_Exp_P6 As System.Windows.Forms.CheckBox
    Friend WithEvents TextBox_Exp_P1 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Exp_ECL As System.Windows.Forms.Label
    Friend WithEvents TextBox_Exp_P6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_P3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox_Exp_p2 As System.Windows.Forms.TextBox
    Friend WithEvents Label_Exp_Reward As System.Windows.Forms.Label
    Friend WithEvents ListBox_Exp_ECL As System.Windows.Forms.ListBox
    Friend WithEvents Label_Exp_Ttl1 As System.Windows.Forms.Label
    Friend WithEvents Button_Exp_Calc As System.Windows.Forms.Button
    Friend WithEvents ListBox_Exp_Kills As System.Windows.Forms.ListBox
    Friend WithEvents Panel_Exp As System.Windows.Forms.Panel
    Friend WithEvents Label_exp_Bonus As System.Windows.Forms.Label
    Friend WithEvents Label_exp_Ttl2 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl3 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl4 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl5 As System.Windows.Forms.Label
    Friend WithEvents Label_Exp_Ttl6 As System.Windows.Forms.Label
    Friend WithEvents Button_Exp_Add As System.Windows.Forms.Button
    Friend WithEvents Button_Exp_Reset As System.Windows.Forms.Button
    Friend WithEvents Button_Exp_ECL_OK As System.Windows.Forms.Button
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Num_EXP_CR = New System.Windows.Forms.NumericUpDown
        Me.Num_Exp_Foes = New System.Windows.Forms.NumericUpDown
        Me.Dom_ExpBonus = New System.Windows.Forms.DomainUpDown
        Me.Label_Exp_CR = New System.Windows.Forms.Label
        Me.Label_Exp_Foes = New System.Windows.Forms.Label
        Me.Label_Exp_Players = New System.Windows.Forms.Label
        Me.Label_Exp_ECL = New System.Windows.Forms.Label
        Me.Panel_Exp = New System.Windows.Forms.Panel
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
        Me.ListBox_Exp_ECL = New System.Windows.Forms.ListBox
        Me.Button_Exp_ECL_OK = New System.Windows.Forms.Button
        Me.Label_exp_Bonus = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl1 = New System.Windows.Forms.Label
        Me.Label_exp_Ttl2 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl3 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl4 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl5 = New System.Windows.Forms.Label
        Me.Label_Exp_Ttl6 = New System.Windows.Forms.Label
        Me.Button_Exp_Calc = New System.Windows.Forms.Button
        Me.ListBox_Exp_Kills = New System.Windows.Forms.ListBox
        Me.Button_Exp_Add = New System.Windows.Forms.Button
        Me.Button_Exp_Reset = New System.Windows.Forms.Button
        '
        'Num_EXP_CR
        '
        Me.Num_EXP_CR.Location = New System.Drawing.Point(72, 168)
        Me.Num_EXP_CR.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Num_EXP_CR.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_EXP_CR.Size = New System.Drawing.Size(50, 20)
        Me.Num_EXP_CR.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Num_Exp_Foes
        '
        Me.Num_Exp_Foes.Location = New System.Drawing.Point(8, 168)
        Me.Num_Exp_Foes.Maximum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.Num_Exp_Foes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num_Exp_Foes.Size = New System.Drawing.Size(50, 20)
        Me.Num_Exp_Foes.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'Dom_ExpBonus
        '
        Me.Dom_ExpBonus.Items.Add("0%")
        Me.Dom_ExpBonus.Items.Add("5%")
        Me.Dom_ExpBonus.Items.Add("10%")
        Me.Dom_ExpBonus.Items.Add("25%")
        Me.Dom_ExpBonus.Items.Add("33%")
        Me.Dom_ExpBonus.Items.Add("50%")
        Me.Dom_ExpBonus.Items.Add("66%")
        Me.Dom_ExpBonus.Items.Add("75%")
        Me.Dom_ExpBonus.Items.Add("100%")
        Me.Dom_ExpBonus.Items.Add("125%")
        Me.Dom_ExpBonus.Items.Add("150%")
        Me.Dom_ExpBonus.Items.Add("200%")
        Me.Dom_ExpBonus.Location = New System.Drawing.Point(136, 168)
        Me.Dom_ExpBonus.Size = New System.Drawing.Size(64, 20)
        Me.Dom_ExpBonus.Text = "0%"
        '
        'Label_Exp_CR
        '
        Me.Label_Exp_CR.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_CR.Location = New System.Drawing.Point(72, 152)
        Me.Label_Exp_CR.Size = New System.Drawing.Size(58, 16)
        Me.Label_Exp_CR.Text = "Enemy CR"
        Me.Label_Exp_CR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_Exp_Foes
        '
        Me.Label_Exp_Foes.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Foes.Location = New System.Drawing.Point(8, 143)
        Me.Label_Exp_Foes.Size = New System.Drawing.Size(50, 24)
        Me.Label_Exp_Foes.Text = "Enemy Count"
        Me.Label_Exp_Foes.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_Exp_Players
        '
        Me.Label_Exp_Players.Location = New System.Drawing.Point(8, 0)
        Me.Label_Exp_Players.Size = New System.Drawing.Size(56, 32)
        Me.Label_Exp_Players.Text = "Player Helped?"
        Me.Label_Exp_Players.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label_Exp_ECL
        '
        Me.Label_Exp_ECL.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_ECL.Location = New System.Drawing.Point(72, 0)
        Me.Label_Exp_ECL.Size = New System.Drawing.Size(56, 24)
        Me.Label_Exp_ECL.Text = "Player ECL"
        '
        'Panel_Exp
        '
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
        Me.Panel_Exp.Size = New System.Drawing.Size(240, 272)
        '
        'TextBox_Exp_P6
        '
        Me.TextBox_Exp_P6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_P6.Location = New System.Drawing.Point(72, 112)
        Me.TextBox_Exp_P6.MaxLength = 3
        Me.TextBox_Exp_P6.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_P6.Text = "1"
        '
        'TextBox_Exp_P5
        '
        Me.TextBox_Exp_P5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_P5.Location = New System.Drawing.Point(72, 96)
        Me.TextBox_Exp_P5.MaxLength = 3
        Me.TextBox_Exp_P5.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_P5.Text = "1"
        '
        'TextBox_Exp_P4
        '
        Me.TextBox_Exp_P4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_P4.Location = New System.Drawing.Point(72, 80)
        Me.TextBox_Exp_P4.MaxLength = 3
        Me.TextBox_Exp_P4.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_P4.Text = "1"
        '
        'TextBox_Exp_P3
        '
        Me.TextBox_Exp_P3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_P3.Location = New System.Drawing.Point(72, 64)
        Me.TextBox_Exp_P3.MaxLength = 3
        Me.TextBox_Exp_P3.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_P3.Text = "1"
        '
        'TextBox_Exp_p2
        '
        Me.TextBox_Exp_p2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_p2.Location = New System.Drawing.Point(72, 48)
        Me.TextBox_Exp_p2.MaxLength = 3
        Me.TextBox_Exp_p2.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_p2.Text = "1"
        '
        'TextBox_Exp_P1
        '
        Me.TextBox_Exp_P1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.TextBox_Exp_P1.Location = New System.Drawing.Point(72, 32)
        Me.TextBox_Exp_P1.MaxLength = 3
        Me.TextBox_Exp_P1.Size = New System.Drawing.Size(24, 21)
        Me.TextBox_Exp_P1.Text = "1"
        '
        'Label_Exp_Reward
        '
        Me.Label_Exp_Reward.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Reward.Location = New System.Drawing.Point(168, 16)
        Me.Label_Exp_Reward.Size = New System.Drawing.Size(64, 16)
        Me.Label_Exp_Reward.Text = "Exp Earned"
        '
        'Check_Exp_P6
        '
        Me.Check_Exp_P6.AutoCheck = False
        Me.Check_Exp_P6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P6.Location = New System.Drawing.Point(8, 112)
        Me.Check_Exp_P6.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P6.Text = "Player 6"
        '
        'Check_Exp_P5
        '
        Me.Check_Exp_P5.AutoCheck = False
        Me.Check_Exp_P5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P5.Location = New System.Drawing.Point(8, 96)
        Me.Check_Exp_P5.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P5.Text = "Player 5"
        '
        'Check_Exp_P4
        '
        Me.Check_Exp_P4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P4.Location = New System.Drawing.Point(8, 80)
        Me.Check_Exp_P4.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P4.Text = "Player 4"
        '
        'Check_Exp_P3
        '
        Me.Check_Exp_P3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P3.Location = New System.Drawing.Point(8, 64)
        Me.Check_Exp_P3.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P3.Text = "Player 3"
        '
        'Check_Exp_P2
        '
        Me.Check_Exp_P2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P2.Location = New System.Drawing.Point(8, 48)
        Me.Check_Exp_P2.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P2.Text = "Player 2"
        '
        'Check_Exp_P1
        '
        Me.Check_Exp_P1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Check_Exp_P1.Location = New System.Drawing.Point(8, 32)
        Me.Check_Exp_P1.Size = New System.Drawing.Size(64, 21)
        Me.Check_Exp_P1.Text = "Player 1"
        '
        'ListBox_Exp_ECL
        '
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
        Me.ListBox_Exp_ECL.Location = New System.Drawing.Point(96, 32)
        Me.ListBox_Exp_ECL.Size = New System.Drawing.Size(40, 100)
        '
        'Button_Exp_ECL_OK
        '
        Me.Button_Exp_ECL_OK.Location = New System.Drawing.Point(152, 64)
        Me.Button_Exp_ECL_OK.Size = New System.Drawing.Size(40, 24)
        Me.Button_Exp_ECL_OK.Text = "OK"
        '
        'Label_exp_Bonus
        '
        Me.Label_exp_Bonus.Location = New System.Drawing.Point(136, 152)
        Me.Label_exp_Bonus.Size = New System.Drawing.Size(64, 16)
        Me.Label_exp_Bonus.Text = "Bonus %"
        '
        'Label_Exp_Ttl1
        '
        Me.Label_Exp_Ttl1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Ttl1.Location = New System.Drawing.Point(168, 32)
        Me.Label_Exp_Ttl1.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl1.Text = "000,000"
        '
        'Label_exp_Ttl2
        '
        Me.Label_exp_Ttl2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_exp_Ttl2.Location = New System.Drawing.Point(168, 48)
        Me.Label_exp_Ttl2.Size = New System.Drawing.Size(72, 21)
        Me.Label_exp_Ttl2.Text = "000,000"
        '
        'Label_Exp_Ttl3
        '
        Me.Label_Exp_Ttl3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Ttl3.Location = New System.Drawing.Point(168, 64)
        Me.Label_Exp_Ttl3.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl3.Text = "000,000"
        '
        'Label_Exp_Ttl4
        '
        Me.Label_Exp_Ttl4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Ttl4.Location = New System.Drawing.Point(168, 80)
        Me.Label_Exp_Ttl4.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl4.Text = "000,000"
        '
        'Label_Exp_Ttl5
        '
        Me.Label_Exp_Ttl5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Ttl5.Location = New System.Drawing.Point(168, 96)
        Me.Label_Exp_Ttl5.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl5.Text = "000,000"
        '
        'Label_Exp_Ttl6
        '
        Me.Label_Exp_Ttl6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Label_Exp_Ttl6.Location = New System.Drawing.Point(168, 112)
        Me.Label_Exp_Ttl6.Size = New System.Drawing.Size(72, 21)
        Me.Label_Exp_Ttl6.Text = "000,000"
        '
        'Button_Exp_Calc
        '
        Me.Button_Exp_Calc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Button_Exp_Calc.Location = New System.Drawing.Point(104, 120)
        Me.Button_Exp_Calc.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Calc.Text = "Calc"
        '
        'ListBox_Exp_Kills
        '
        Me.ListBox_Exp_Kills.Location = New System.Drawing.Point(8, 200)
        Me.ListBox_Exp_Kills.Size = New System.Drawing.Size(224, 58)
        '
        'Button_Exp_Add
        '
        Me.Button_Exp_Add.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Button_Exp_Add.Location = New System.Drawing.Point(104, 80)
        Me.Button_Exp_Add.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Add.Text = "Add"
        '
        'Button_Exp_Reset
        '
        Me.Button_Exp_Reset.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular)
        Me.Button_Exp_Reset.Location = New System.Drawing.Point(104, 40)
        Me.Button_Exp_Reset.Size = New System.Drawing.Size(48, 24)
        Me.Button_Exp_Reset.Text = "Reset"
        '
        'Form2
        '
        Me.Controls.Add(Me.Panel_Exp)
        Me.Text = "Experience Calc"

    End Sub

#End Region

End Class
