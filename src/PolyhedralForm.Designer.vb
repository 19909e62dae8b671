Partial Public Class PolyhedralForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents EnhanceBox As System.Windows.Forms.TextBox
    Friend WithEvents ModBox As System.Windows.Forms.TextBox
    Friend WithEvents ModLabel As System.Windows.Forms.Label
    Friend WithEvents RollButton As System.Windows.Forms.Button
    Friend WithEvents MenuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents MenuReadMe As System.Windows.Forms.MenuItem
    Friend WithEvents MenuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents MenuExit As System.Windows.Forms.MenuItem
    Friend WithEvents TotalRollBox As System.Windows.Forms.TextBox
    Friend WithEvents RollLabel As System.Windows.Forms.Label
    Friend WithEvents RollCountLabel As System.Windows.Forms.Label
    Friend WithEvents EnhanceLabel As System.Windows.Forms.Label
    Friend WithEvents Rolld10Radio As System.Windows.Forms.RadioButton
    Friend WithEvents OptionMenu As System.Windows.Forms.MainMenu
    Friend WithEvents Rolld4Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Rolld6Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Rolld8Radio As System.Windows.Forms.RadioButton
    Friend WithEvents RollD12Radio As System.Windows.Forms.RadioButton
    Friend WithEvents Rolld20Radio As System.Windows.Forms.RadioButton
    Friend WithEvents RollPDRadio As System.Windows.Forms.RadioButton
    Friend WithEvents NumToRoll As System.Windows.Forms.TextBox
    Friend WithEvents RollList As System.Windows.Forms.ListBox
    Friend WithEvents SoftwareIP1 As Microsoft.WindowsCE.Forms.InputPanel
    Friend WithEvents OptionsMenu As System.Windows.Forms.MenuItem
    Friend WithEvents TotalLabel As System.Windows.Forms.Label

    Private Sub InitializeComponent()
		Me.OptionMenu = New System.Windows.Forms.MainMenu
		Me.OptionsMenu = New System.Windows.Forms.MenuItem
		Me.MenuOptions = New System.Windows.Forms.MenuItem
		Me.MenuReadMe = New System.Windows.Forms.MenuItem
		Me.MenuAbout = New System.Windows.Forms.MenuItem
		Me.MenuExit = New System.Windows.Forms.MenuItem
		Me.Rolld4Radio = New System.Windows.Forms.RadioButton
		Me.Rolld6Radio = New System.Windows.Forms.RadioButton
		Me.Rolld8Radio = New System.Windows.Forms.RadioButton
		Me.Rolld10Radio = New System.Windows.Forms.RadioButton
		Me.RollD12Radio = New System.Windows.Forms.RadioButton
		Me.Rolld20Radio = New System.Windows.Forms.RadioButton
		Me.RollPDRadio = New System.Windows.Forms.RadioButton
		Me.NumToRoll = New System.Windows.Forms.TextBox
		Me.RollList = New System.Windows.Forms.ListBox
		Me.TotalRollBox = New System.Windows.Forms.TextBox
		Me.EnhanceBox = New System.Windows.Forms.TextBox
		Me.ModBox = New System.Windows.Forms.TextBox
		Me.ModLabel = New System.Windows.Forms.Label
		Me.EnhanceLabel = New System.Windows.Forms.Label
		Me.RollButton = New System.Windows.Forms.Button
		Me.RollLabel = New System.Windows.Forms.Label
		Me.RollCountLabel = New System.Windows.Forms.Label
		Me.SoftwareIP1 = New Microsoft.WindowsCE.Forms.InputPanel
		Me.TotalLabel = New System.Windows.Forms.Label
		'
		'OptionMenu
		'
		Me.OptionMenu.MenuItems.Add(Me.OptionsMenu)
		'
		'OptionsMenu
		'
		Me.OptionsMenu.MenuItems.Add(Me.MenuOptions)
		Me.OptionsMenu.MenuItems.Add(Me.MenuReadMe)
		Me.OptionsMenu.MenuItems.Add(Me.MenuAbout)
		Me.OptionsMenu.MenuItems.Add(Me.MenuExit)
		Me.OptionsMenu.Text = "Configure"
		'
		'MenuOptions
		'
		Me.MenuOptions.Text = "Options"
		'
		'MenuReadMe
		'
		Me.MenuReadMe.Text = "Read Me"
		'
		'MenuAbout
		'
		Me.MenuAbout.Text = "About"
		'
		'MenuExit
		'
		Me.MenuExit.Text = "Exit"
		'
		'Rolld4Radio
		'
		Me.Rolld4Radio.Checked = True
		Me.Rolld4Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.Rolld4Radio.Location = New System.Drawing.Point(8, 8)
		Me.Rolld4Radio.Size = New System.Drawing.Size(96, 16)
		Me.Rolld4Radio.Text = "Roll d4"
		'
		'Rolld6Radio
		'
		Me.Rolld6Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.Rolld6Radio.Location = New System.Drawing.Point(8, 24)
		Me.Rolld6Radio.Size = New System.Drawing.Size(96, 16)
		Me.Rolld6Radio.Text = "Roll d6"
		'
		'Rolld8Radio
		'
		Me.Rolld8Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.Rolld8Radio.Location = New System.Drawing.Point(8, 48)
		Me.Rolld8Radio.Size = New System.Drawing.Size(96, 16)
		Me.Rolld8Radio.Text = "Roll d8"
		'
		'Rolld10Radio
		'
		Me.Rolld10Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.Rolld10Radio.Location = New System.Drawing.Point(8, 64)
		Me.Rolld10Radio.Size = New System.Drawing.Size(96, 16)
		Me.Rolld10Radio.Text = "Roll d10"
		'
		'RollD12Radio
		'
		Me.RollD12Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.RollD12Radio.Location = New System.Drawing.Point(8, 88)
		Me.RollD12Radio.Size = New System.Drawing.Size(96, 16)
		Me.RollD12Radio.Text = "Roll d12"
		'
		'Rolld20Radio
		'
		Me.Rolld20Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.Rolld20Radio.Location = New System.Drawing.Point(8, 104)
		Me.Rolld20Radio.Size = New System.Drawing.Size(96, 16)
		Me.Rolld20Radio.Text = "Roll d20"
		'
		'RollPDRadio
		'
		Me.RollPDRadio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.RollPDRadio.Location = New System.Drawing.Point(8, 128)
		Me.RollPDRadio.Size = New System.Drawing.Size(96, 16)
		Me.RollPDRadio.Text = "Roll % (2d10)"
		'
		'NumToRoll
		'
		Me.NumToRoll.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.NumToRoll.Location = New System.Drawing.Point(192, 8)
		Me.NumToRoll.MaxLength = 3
		Me.NumToRoll.Size = New System.Drawing.Size(40, 19)
		Me.NumToRoll.Text = "1"
		'
		'RollList
		'
		Me.RollList.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.RollList.Location = New System.Drawing.Point(192, 32)
		Me.RollList.Size = New System.Drawing.Size(40, 112)
		'
		'TotalRollBox
		'
		Me.TotalRollBox.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.TotalRollBox.Location = New System.Drawing.Point(192, 208)
		Me.TotalRollBox.ReadOnly = True
		Me.TotalRollBox.Size = New System.Drawing.Size(40, 19)
		Me.TotalRollBox.Text = "0"
		'
		'EnhanceBox
		'
		Me.EnhanceBox.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.EnhanceBox.Location = New System.Drawing.Point(192, 184)
		Me.EnhanceBox.ReadOnly = True
		Me.EnhanceBox.Size = New System.Drawing.Size(40, 19)
		Me.EnhanceBox.Text = "---"
		Me.EnhanceBox.Visible = False
		'
		'ModBox
		'
		Me.ModBox.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.ModBox.Location = New System.Drawing.Point(192, 160)
		Me.ModBox.ReadOnly = True
		Me.ModBox.Size = New System.Drawing.Size(40, 19)
		Me.ModBox.Text = "0"
		Me.ModBox.Visible = False
		'
		'ModLabel
		'
		Me.ModLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.ModLabel.Location = New System.Drawing.Point(16, 160)
		Me.ModLabel.Size = New System.Drawing.Size(88, 21)
		Me.ModLabel.Text = "Modifier (+-)"
		Me.ModLabel.Visible = False
		'
		'EnhanceLabel
		'
		Me.EnhanceLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.EnhanceLabel.Location = New System.Drawing.Point(16, 184)
		Me.EnhanceLabel.Size = New System.Drawing.Size(88, 16)
		Me.EnhanceLabel.Text = "Enhancement"
		Me.EnhanceLabel.Visible = False
		'
		'RollButton
		'
		Me.RollButton.Location = New System.Drawing.Point(8, 208)
		Me.RollButton.Text = "Roll"
		'
		'RollLabel
		'
		Me.RollLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.RollLabel.Location = New System.Drawing.Point(120, 8)
		Me.RollLabel.Size = New System.Drawing.Size(48, 16)
		Me.RollLabel.Text = "# to Roll:"
		'
		'RollCountLabel
		'
		Me.RollCountLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.RollCountLabel.Location = New System.Drawing.Point(120, 32)
		Me.RollCountLabel.Size = New System.Drawing.Size(48, 16)
		Me.RollCountLabel.Text = "Roll(s)"
		'
		'TotalLabel
		'
		Me.TotalLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
		Me.TotalLabel.Location = New System.Drawing.Point(120, 208)
		Me.TotalLabel.Size = New System.Drawing.Size(72, 19)
		Me.TotalLabel.Text = "Total of Roll(s)"
		'
		'PolyhedralForm
		'
		Me.BackColor = System.Drawing.Color.DeepSkyBlue
		Me.Controls.Add(Me.TotalLabel)
		Me.Controls.Add(Me.RollCountLabel)
		Me.Controls.Add(Me.RollLabel)
		Me.Controls.Add(Me.RollButton)
		Me.Controls.Add(Me.EnhanceLabel)
		Me.Controls.Add(Me.ModLabel)
		Me.Controls.Add(Me.ModBox)
		Me.Controls.Add(Me.EnhanceBox)
		Me.Controls.Add(Me.TotalRollBox)
		Me.Controls.Add(Me.RollList)
		Me.Controls.Add(Me.NumToRoll)
		Me.Controls.Add(Me.RollPDRadio)
		Me.Controls.Add(Me.Rolld20Radio)
		Me.Controls.Add(Me.RollD12Radio)
		Me.Controls.Add(Me.Rolld10Radio)
		Me.Controls.Add(Me.Rolld8Radio)
		Me.Controls.Add(Me.Rolld6Radio)
		Me.Controls.Add(Me.Rolld4Radio)
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular)
		Me.Menu = Me.OptionMenu
		Me.MinimizeBox = False
		Me.Text = "Polyhedral Dice"

	End Sub

End Class
