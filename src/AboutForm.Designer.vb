Partial Public Class AboutForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents NameLabel As System.Windows.Forms.Label
    Friend WithEvents BuildLabel As System.Windows.Forms.Label
    Friend WithEvents TechLabel As System.Windows.Forms.Label
    Friend WithEvents emaillabel As System.Windows.Forms.Label
    Friend WithEvents ThanksLabel1 As System.Windows.Forms.Label
    Friend WithEvents ThanksLabel2 As System.Windows.Forms.Label
    Friend WithEvents DisclaimerLabel As System.Windows.Forms.Label
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents CloseAbout As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.NameLabel = New System.Windows.Forms.Label
        Me.BuildLabel = New System.Windows.Forms.Label
        Me.TechLabel = New System.Windows.Forms.Label
        Me.emaillabel = New System.Windows.Forms.Label
        Me.ThanksLabel1 = New System.Windows.Forms.Label
        Me.ThanksLabel2 = New System.Windows.Forms.Label
        Me.DisclaimerLabel = New System.Windows.Forms.Label
        Me.CopyrightLabel = New System.Windows.Forms.Label
        Me.CloseAbout = New System.Windows.Forms.Button
        '
        'NameLabel
        '
        Me.NameLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.NameLabel.Location = New System.Drawing.Point(60, 16)
        Me.NameLabel.Size = New System.Drawing.Size(120, 16)
        Me.NameLabel.Text = "Polyhedral Dice 2003 "
        Me.NameLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'BuildLabel
        '
        Me.BuildLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.BuildLabel.Location = New System.Drawing.Point(56, 32)
        Me.BuildLabel.Size = New System.Drawing.Size(128, 20)
        Me.BuildLabel.Text = "Build:  2.0.1.11 (04-Oct-03)"
        Me.BuildLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'TechLabel
        '
        Me.TechLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.TechLabel.Location = New System.Drawing.Point(32, 56)
        Me.TechLabel.Size = New System.Drawing.Size(176, 20)
        Me.TechLabel.Text = "For Technical Help E-mail Jordan:"
        Me.TechLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'emaillabel
        '
        Me.emaillabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.emaillabel.Location = New System.Drawing.Point(36, 72)
        Me.emaillabel.Size = New System.Drawing.Size(168, 20)
        Me.emaillabel.Text = "support@mail.example"
        Me.emaillabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ThanksLabel1
        '
        Me.ThanksLabel1.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ThanksLabel1.Location = New System.Drawing.Point(32, 104)
        Me.ThanksLabel1.Size = New System.Drawing.Size(176, 20)
        Me.ThanksLabel1.Text = "Many thanks to DevBuzz.com!"
        Me.ThanksLabel1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ThanksLabel2
        '
        Me.ThanksLabel2.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ThanksLabel2.Location = New System.Drawing.Point(44, 120)
        Me.ThanksLabel2.Size = New System.Drawing.Size(152, 20)
        Me.ThanksLabel2.Text = "http://www.devbuzz.com"
        Me.ThanksLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'DisclaimerLabel
        '
        Me.DisclaimerLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.DisclaimerLabel.Location = New System.Drawing.Point(28, 152)
        Me.DisclaimerLabel.Size = New System.Drawing.Size(184, 48)
        Me.DisclaimerLabel.Text = "This program may not be sold or decompiled, and is protected by Copyright Law."
        Me.DisclaimerLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.CopyrightLabel.Location = New System.Drawing.Point(24, 200)
        Me.CopyrightLabel.Size = New System.Drawing.Size(192, 20)
        Me.CopyrightLabel.Text = "Copyright © 2003 by Jordan Avery"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'CloseAbout
        '
        Me.CloseAbout.Location = New System.Drawing.Point(84, 216)
        Me.CloseAbout.Text = "Ok"
        '
        'AboutForm
        '
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.ClientSize = New System.Drawing.Size(240, 240)
        Me.Controls.Add(Me.CloseAbout)
        Me.Controls.Add(Me.CopyrightLabel)
        Me.Controls.Add(Me.DisclaimerLabel)
        Me.Controls.Add(Me.ThanksLabel2)
        Me.Controls.Add(Me.ThanksLabel1)
        Me.Controls.Add(Me.emaillabel)
        Me.Controls.Add(Me.TechLabel)
        Me.Controls.Add(Me.BuildLabel)
        Me.Controls.Add(Me.NameLabel)
        Me.Text = "About"

    End Sub

End Class
