Partial Class ReadMeForm
    Inherits System.Windows.Forms.Form

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents ReadMeItems As System.Windows.Forms.ListBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.ReadMeItems = New System.Windows.Forms.ListBox
        Me.CloseButton = New System.Windows.Forms.Button
        '
        'ReadMeItems
        '
        Me.ReadMeItems.Font = New System.Drawing.Font("Tahoma", 7.0!, System.Drawing.FontStyle.Regular)
        Me.ReadMeItems.Items.Add("Polyhedral Dice 2003")
        Me.ReadMeItems.Items.Add("Copyright © 2003 by Alex Morgan")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Build Info:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Current Build: 2.0.1.11")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("System Requirements:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Windows Mobile 2003 for ")
        Me.ReadMeItems.Items.Add("Pocket PC (Pocket PC 2003)")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("**Optionally this program will run on Pocket PC")
        Me.ReadMeItems.Items.Add("2002 devices if you have the .NET Compact")
        Me.ReadMeItems.Items.Add("Framework installed.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("The .NET Compact Framework is required and")
        Me.ReadMeItems.Items.Add("is pre-installed on Windows Mobile 2003 devices.")
        Me.ReadMeItems.Items.Add("If you are running Pocket PC 2002, you should")
        Me.ReadMeItems.Items.Add("download and install Polyhedral Dice for Pocket")
        Me.ReadMeItems.Items.Add("PC 2002 instead.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("~100K Storage Space (The default instalation ")
        Me.ReadMeItems.Items.Add("path is under your Program Files folder.)  This ")
        Me.ReadMeItems.Items.Add("program should run without issue installed ")
        Me.ReadMeItems.Items.Add("to a storage card, but I have not tested it this ")
        Me.ReadMeItems.Items.Add("way.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Current Build Changes (04 Oct 2003)")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("First build with the .net compact framework")
        Me.ReadMeItems.Items.Add("Support for rolling up to 512 dice")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Configuration Menu Options:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Allow Modifiers:")
        Me.ReadMeItems.Items.Add("Bonus  -> Specify a number to add to each roll ")
        Me.ReadMeItems.Items.Add("               (max 999)")
        Me.ReadMeItems.Items.Add("Penalty ->Specify a number to subtract from")
        Me.ReadMeItems.Items.Add("                 each roll (max 999)")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Allow Enhancements:")
        Me.ReadMeItems.Items.Add("Re-roll 1s            ->  Automatically will re-roll a 1")
        Me.ReadMeItems.Items.Add("Average Rolls     ->  Makes each roll 3 times and ")
        Me.ReadMeItems.Items.Add("                                      reports the average")
        Me.ReadMeItems.Items.Add("Use Loaded Dice ->  Simulates using a loaded die.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("NOTE:  You can change the default weight of the ")
        Me.ReadMeItems.Items.Add("load.If you specify a load higher than the number ")
        Me.ReadMeItems.Items.Add("of  sides of the selected die, it will be reset to the  ")
        Me.ReadMeItems.Items.Add("maximum number of sides.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("You can use 1 of each type of enhancement at the ")
        Me.ReadMeItems.Items.Add("same time.  IE, you can add a bonus to the rolls, ")
        Me.ReadMeItems.Items.Add("while still using a loaded die...")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Boring Stuff:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Thank you for downloading and trying my Pocket PC ")
        Me.ReadMeItems.Items.Add("application.  This is a very simple little program that ")
        Me.ReadMeItems.Items.Add("simulates a virtual set of polyhedral dice.  You can ")
        Me.ReadMeItems.Items.Add("distribute this application as long as you include this ")
        Me.ReadMeItems.Items.Add("file with it.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("How to Use:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("IMPORTANT, Please remove any previous version ")
        Me.ReadMeItems.Items.Add("prior to installing this one.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("First install the program.  ")
        Me.ReadMeItems.Items.Add("The default installation path is:")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add(" \Program Files\Polyhedral Dice 2003")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("I have not tested this program on any other paths,")
        Me.ReadMeItems.Items.Add("but I do think it would work.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Launch the program from your Programs Menu on ")
        Me.ReadMeItems.Items.Add("your Start Menu.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("From here you can select the type and number of ")
        Me.ReadMeItems.Items.Add("dice to roll (max 512).  Once you have made your ")
        Me.ReadMeItems.Items.Add("selections click the roll button.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("That's it!  Pretty simple huh?")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("The Configure menu allows you to set the new ")
        Me.ReadMeItems.Items.Add("options, see the credits and also has an explicit ")
        Me.ReadMeItems.Items.Add("exit function.")
        Me.ReadMeItems.Items.Add("")
        Me.ReadMeItems.Items.Add("Enjoy!")
        Me.ReadMeItems.Items.Add("Alex Morgan 04 October 2003")
        Me.ReadMeItems.Size = New System.Drawing.Size(240, 244)
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(84, 248)
        Me.CloseButton.Text = "Ok"
        '
        'ReadMeForm
        '
        Me.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.ReadMeItems)
        Me.MinimizeBox = False
        Me.Text = "Read Me"

    End Sub
End Class
