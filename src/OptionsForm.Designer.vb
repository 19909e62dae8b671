Imports Microsoft.WindowsCE.Forms
Partial Public Class OptionsForm
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "
    Friend WithEvents MultPageSet As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents EnableMods As System.Windows.Forms.CheckBox
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ModValBox As System.Windows.Forms.TextBox
    Friend WithEvents AllowEnhance As System.Windows.Forms.CheckBox
    Friend WithEvents WeightBox As System.Windows.Forms.TextBox
    Friend WithEvents CloseBtn As System.Windows.Forms.Button
    Friend WithEvents InfoLabel As System.Windows.Forms.Label
    Friend WithEvents ModAmtLabel As System.Windows.Forms.Label
    Friend WithEvents MinsModRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AddModRadio As System.Windows.Forms.RadioButton
    Friend WithEvents Infolabel2 As System.Windows.Forms.Label
    Friend WithEvents LoadRadio As System.Windows.Forms.RadioButton
    Friend WithEvents AvgRadio As System.Windows.Forms.RadioButton
    Friend WithEvents ReRoll1Radio As System.Windows.Forms.RadioButton
    Friend WithEvents SettingsMenu As System.Windows.Forms.MainMenu
    Friend WithEvents WeightLabel As System.Windows.Forms.Label
    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    Friend WithEvents SoftwareIP2 As Microsoft.WindowsCE.Forms.InputPanel
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.MultPageSet = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.InfoLabel = New System.Windows.Forms.Label()
        Me.ModAmtLabel = New System.Windows.Forms.Label()
        Me.ModValBox = New System.Windows.Forms.TextBox()
        Me.MinsModRadio = New System.Windows.Forms.RadioButton()
        Me.AddModRadio = New System.Windows.Forms.RadioButton()
        Me.EnableMods = New System.Windows.Forms.CheckBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Infolabel2 = New System.Windows.Forms.Label()
        Me.WeightBox = New System.Windows.Forms.TextBox()
        Me.WeightLabel = New System.Windows.Forms.Label()
        Me.LoadRadio = New System.Windows.Forms.RadioButton()
        Me.AvgRadio = New System.Windows.Forms.RadioButton()
        Me.ReRoll1Radio = New System.Windows.Forms.RadioButton()
        Me.AllowEnhance = New System.Windows.Forms.CheckBox()
        Me.CloseBtn = New System.Windows.Forms.Button()
        Me.SettingsMenu = New System.Windows.Forms.MainMenu()
        Me.SoftwareIP2 = New Microsoft.WindowsCE.Forms.InputPanel()
        Me.MultPageSet.Controls.Add(Me.TabPage1)
        Me.MultPageSet.Controls.Add(Me.TabPage2)
        Me.MultPageSet.SelectedIndex = 0
        Me.MultPageSet.Size = New System.Drawing.Size(240, 208)
        Me.TabPage1.Controls.Add(Me.InfoLabel)
        Me.TabPage1.Controls.Add(Me.ModAmtLabel)
        Me.TabPage1.Controls.Add(Me.ModValBox)
        Me.TabPage1.Controls.Add(Me.MinsModRadio)
        Me.TabPage1.Controls.Add(Me.AddModRadio)
        Me.TabPage1.Controls.Add(Me.EnableMods)
        Me.TabPage1.Location = New System.Drawing.Point(4, 4)
        Me.TabPage1.Size = New System.Drawing.Size(232, 182)
        Me.TabPage1.Text = "Modifiers"
        Me.InfoLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.InfoLabel.Location = New System.Drawing.Point(16, 144)
        Me.InfoLabel.Size = New System.Drawing.Size(200, 32)
        Me.InfoLabel.Text = "These values will add or subtract an amount for each die rolled."
        Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ModAmtLabel.Enabled = False
        Me.ModAmtLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ModAmtLabel.Location = New System.Drawing.Point(8, 112)
        Me.ModAmtLabel.Text = "Mod Amount"
        Me.ModValBox.Enabled = False
        Me.ModValBox.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ModValBox.Location = New System.Drawing.Point(152, 112)
        Me.ModValBox.MaxLength = 3
        Me.ModValBox.Size = New System.Drawing.Size(24, 19)
        Me.ModValBox.Text = "0"
        Me.MinsModRadio.Enabled = False
        Me.MinsModRadio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.MinsModRadio.Location = New System.Drawing.Point(32, 56)
        Me.MinsModRadio.Size = New System.Drawing.Size(100, 16)
        Me.MinsModRadio.Text = "Penalty(-)"
        Me.AddModRadio.Checked = True
        Me.AddModRadio.Enabled = False
        Me.AddModRadio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AddModRadio.Location = New System.Drawing.Point(32, 40)
        Me.AddModRadio.Size = New System.Drawing.Size(100, 16)
        Me.AddModRadio.Text = "Bonus (+)"
        Me.EnableMods.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.EnableMods.Location = New System.Drawing.Point(16, 16)
        Me.EnableMods.Size = New System.Drawing.Size(104, 20)
        Me.EnableMods.Text = "Allow Modifiers"
        Me.TabPage2.Controls.Add(Me.Infolabel2)
        Me.TabPage2.Controls.Add(Me.WeightBox)
        Me.TabPage2.Controls.Add(Me.WeightLabel)
        Me.TabPage2.Controls.Add(Me.LoadRadio)
        Me.TabPage2.Controls.Add(Me.AvgRadio)
        Me.TabPage2.Controls.Add(Me.ReRoll1Radio)
        Me.TabPage2.Controls.Add(Me.AllowEnhance)
        Me.TabPage2.Location = New System.Drawing.Point(4, 4)
        Me.TabPage2.Size = New System.Drawing.Size(232, 182)
        Me.TabPage2.Text = "Enhancements"
        Me.Infolabel2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.Infolabel2.Location = New System.Drawing.Point(16, 144)
        Me.Infolabel2.Size = New System.Drawing.Size(200, 32)
        Me.Infolabel2.Text = "These values will add or subtract an amount for each die rolled."
        Me.Infolabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.WeightBox.Enabled = False
        Me.WeightBox.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.WeightBox.Location = New System.Drawing.Point(152, 112)
        Me.WeightBox.MaxLength = 3
        Me.WeightBox.Size = New System.Drawing.Size(24, 19)
        Me.WeightBox.Text = "0"
        Me.WeightLabel.Enabled = False
        Me.WeightLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.WeightLabel.Location = New System.Drawing.Point(8, 112)
        Me.WeightLabel.Size = New System.Drawing.Size(64, 20)
        Me.WeightLabel.Text = "Die Weight"
        Me.LoadRadio.Enabled = False
        Me.LoadRadio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.LoadRadio.Location = New System.Drawing.Point(32, 72)
        Me.LoadRadio.Size = New System.Drawing.Size(120, 16)
        Me.LoadRadio.Text = "Use Loaded Dice"
        Me.AvgRadio.Enabled = False
        Me.AvgRadio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AvgRadio.Location = New System.Drawing.Point(32, 56)
        Me.AvgRadio.Size = New System.Drawing.Size(120, 16)
        Me.AvgRadio.Text = "Average of 3 Rolls"
        Me.ReRoll1Radio.Checked = True
        Me.ReRoll1Radio.Enabled = False
        Me.ReRoll1Radio.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ReRoll1Radio.Location = New System.Drawing.Point(32, 40)
        Me.ReRoll1Radio.Size = New System.Drawing.Size(100, 16)
        Me.ReRoll1Radio.Text = "Re-roll 1s"
        Me.AllowEnhance.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.AllowEnhance.Location = New System.Drawing.Point(16, 16)
        Me.AllowEnhance.Size = New System.Drawing.Size(136, 20)
        Me.AllowEnhance.Text = "Allow Enhancements"
        Me.CloseBtn.Location = New System.Drawing.Point(84, 224)
        Me.CloseBtn.Text = "Continue"
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.MultPageSet)
        Me.Controls.Add(Me.CloseBtn)
        Me.Menu = Me.SettingsMenu
        Me.Text = "Options"

    End Sub
#End Region
End Class
