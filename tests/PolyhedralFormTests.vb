<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test drives the main form as Main makes it, shown, the way a user would: typing into the
''' boxes, checking choices and clicking buttons and menu items. Rolls are random, so only ranges,
''' counts and sums are checked.
''' </summary>
Public Class PolyhedralFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test gets a fresh main
    ''' form. Dispose removes it afterwards. This field must stay above Options, because Options is
    ''' read out of Dice while fields are initialised in order.
    ''' </summary>
    Private ReadOnly Dice As New PolyhedralForm()
    Private ReadOnly Options As OptionsForm = Owned(Of OptionsForm)("ShowOptions")

    Public Sub New()
        ' The form is shown so that Focus, Visible and clicks behave as they would for a user.
        Dice.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Options.Dispose()
        Dice.Dispose()
    End Sub

    <Fact>
    Public Sub RollsSeveralDiceOfOneType()
        Dice.Rolld6Radio.Checked = True
        Dim rolls = Roll("5")
        Assert.Equal(5, rolls.Count)
        Assert.All(rolls, Sub(value) Assert.InRange(value, 1, 6))
        ' With no modifier set, the total box holds the plain sum of the listed rolls.
        Assert.Equal(rolls.Sum(), Total())
        ' After each roll the count box goes back to "1".
        Assert.Equal("1", Dice.NumToRoll.Text)
    End Sub

    <Fact>
    Public Sub PercentileRollsRunFrom1To100()
        Dice.RollPDRadio.Checked = True
        Dim rolls = Roll("512")
        Assert.Equal(512, rolls.Count)
        Assert.All(rolls, Sub(value) Assert.InRange(value, 1, 100))
    End Sub

    <Fact>
    Public Sub TheCountBoxRollsOneWhenBlankAndRefusesOutside1To512()
        ' A blank count rolls a single die. Counts of 0 and 513 lie just outside 1..512, so they
        ' are answered with a message instead of a roll.
        Assert.Single(Roll(""))
        Assert.Equal("Invalid # To Roll", RollRefused("0"))
        Assert.Equal("Invalid # To Roll", RollRefused("513"))
        Assert.Equal("1", Dice.NumToRoll.Text)
    End Sub

    <Fact>
    Public Sub ModifiersTakeOrAddTheirAmountForEachDie()
        ChooseOptions(Sub()
                          Options.EnableMods.CheckState = CheckState.Checked
                          Options.MinsModRadio.Checked = True
                          Options.ModValBox.Text = "2"
                      End Sub)
        Assert.Equal("Modifier (-)", Dice.ModLabel.Text)
        Assert.Equal("2", Dice.ModBox.Text)
        ' Three dice with a minus modifier of 2 take 2 from each die. Rolls of 4, 2 and 5 sum to
        ' 11, so the total box shows 11 - 6 = 5. RollList keeps the unmodified rolls.
        Assert.Equal(Roll("3").Sum() - 6, Total())

        ' The same Options form is reused, so the amount of 2 is kept and only the sign changes.
        ChooseOptions(Sub() Options.AddModRadio.Checked = True)
        Assert.Equal("Modifier (+)", Dice.ModLabel.Text)
        Assert.Equal(Roll("3").Sum() + 6, Total())
    End Sub

    <Fact>
    Public Sub EnhancementsLoadReRollOrAverageEachDie()
        Dice.Rolld20Radio.Checked = True
        ChooseOptions(Sub()
                          Options.AllowEnhance.CheckState = CheckState.Checked
                          Options.LoadRadio.Checked = True
                      End Sub)
        ' Choosing d20 before opening Options set the weight to 8. Load then keeps every roll
        ' between 8 and 20.
        Assert.Equal("8", Options.WeightBox.Text)
        Assert.Equal("Load", Dice.EnhanceBox.Text)
        Assert.All(Roll("200"), Sub(value) Assert.InRange(value, 8, 20))

        Dice.Rolld4Radio.Checked = True
        ChooseOptions(Sub() Options.ReRoll1Radio.Checked = True)
        ' With re-roll chosen, 200 rolls of a d4 contain no 1.
        Assert.DoesNotContain(1, Roll("200"))

        ChooseOptions(Sub() Options.AvgRadio.Checked = True)
        Assert.Equal("Avg", Dice.EnhanceBox.Text)
        Assert.All(Roll("200"), Sub(value) Assert.InRange(value, 1, 4))
    End Sub

    <Fact>
    Public Sub ReadMeAndAboutOpenFromTheMenuAndOkClosesThem()
        Dim readMe = Owned(Of ReadMeForm)("ShowReadMe")
        Dim about = Owned(Of AboutForm)("ShowAbout")
        Dim opened As New List(Of Boolean)
        ' Both menu items open their windows through a loop of their own. The answer records
        ' Visible while the window is up and closes it with its own button.
        RunAndAnswer(AddressOf Dice.MenuReadMe.PerformClick, Sub()
                                                                 opened.Add(readMe.Visible)
                                                                 readMe.CloseButton.PerformClick()
                                                             End Sub)
        RunAndAnswer(AddressOf Dice.MenuAbout.PerformClick, Sub()
                                                                opened.Add(about.Visible)
                                                                about.CloseAbout.PerformClick()
                                                            End Sub)
        Assert.Equal({True, True}, opened)
        Assert.False(readMe.Visible Or about.Visible)
    End Sub

    <Fact>
    Public Sub ExitClosesTheProgramsForms()
        Dim program As PolyhedralForm = Nothing
        ' Main does not return until its loop ends. The program's form is taken as the last
        ' PolyhedralForm opened, because this test's Dice is open too. Options is opened first so
        ' that Exit must also close it.
        RunAndAnswer(AddressOf PolyhedralForm.Main, Sub()
                                                        program = Application.OpenForms.OfType(Of PolyhedralForm)().Last()
                                                        program.MenuOptions.PerformClick()
                                                        program.MenuExit.PerformClick()
                                                    End Sub)
        ' No visible form may remain, including the Dice shown by this test's constructor.
        Assert.Empty(Application.OpenForms.Cast(Of Form)().Where(Function(form) form.Visible))
    End Sub

    <Fact>
    Public Sub TheKeyboardIsOnOnlyWhileAnEntryBoxHasFocus()
        Dice.NumToRoll.Focus()
        Assert.True(Dice.SoftwareIP1.Enabled)
        Dice.RollButton.Focus()
        Assert.False(Dice.SoftwareIP1.Enabled)

        ' Options is opened and left open here. Dispose closes it after the test.
        Dice.MenuOptions.PerformClick()
        Options.EnableMods.CheckState = CheckState.Checked
        Options.ModValBox.Focus()
        Assert.True(Options.SoftwareIP2.Enabled)
        Options.CloseBtn.Focus()
        Assert.False(Options.SoftwareIP2.Enabled)
    End Sub

    <Fact>
    Public Sub EachDieChoiceSetsItsDefaultWeight()
        ' Picking a die on the main form sets the weight on the Options form, even while Options
        ' is closed.
        Dim weights As New Dictionary(Of RadioButton, String) From {
            {Dice.Rolld6Radio, "3"}, {Dice.Rolld8Radio, "4"}, {Dice.Rolld10Radio, "5"}, {Dice.RollD12Radio, "6"},
            {Dice.Rolld20Radio, "8"}, {Dice.RollPDRadio, "5"}, {Dice.Rolld4Radio, "2"}}
        For Each choice In weights
            choice.Key.Checked = True
            Assert.Equal(choice.Value, Options.WeightBox.Text)
        Next
    End Sub

    <Fact>
    Public Sub AWeightThatIsNotANumberIsRefused()
        ChooseOptions(Sub()
                          Options.AllowEnhance.CheckState = CheckState.Checked
                          Options.LoadRadio.Checked = True
                          Options.WeightBox.Text = "x"
                      End Sub)
        ' A weight that is not a number gets the same refusal title as a bad count, and the count
        ' box is still reset.
        Assert.Equal("Invalid # To Roll", RollRefused("3"))
        Assert.Equal("1", Dice.NumToRoll.Text)
    End Sub

    <Fact>
    Public Sub TurningOptionsOffHidesTheirBoxesAndResetsWeightAndAmount()
        ChooseOptions(Sub()
                          Options.EnableMods.CheckState = CheckState.Checked
                          Options.ModValBox.Text = "3"
                          Options.AllowEnhance.CheckState = CheckState.Checked
                          Options.LoadRadio.Checked = True
                      End Sub)
        Assert.True(Dice.ModBox.Visible And Dice.EnhanceBox.Visible)

        ChooseOptions(Sub()
                          Options.EnableMods.CheckState = CheckState.Unchecked
                          Options.AllowEnhance.CheckState = CheckState.Unchecked
                      End Sub)
        Assert.False(Dice.ModBox.Visible Or Dice.EnhanceBox.Visible)
        ' Unchecking the options resets the modifier amount to 0 and the weight to 1. The total
        ' then goes back to the plain sum.
        Assert.Equal("0", Options.ModValBox.Text)
        Assert.Equal("1", Options.WeightBox.Text)
        Assert.Equal(Roll("3").Sum(), Total())
    End Sub

    ''' <summary>One of the windows that the main form makes for itself, read from its private field.</summary>
    Private Function Owned(Of T)(ByVal name As String) As T
        ' Reads a non-public instance field of PolyhedralForm by reflection from this test's Dice.
        ' A wrong name gives no field, and GetValue then fails on Nothing.
        Return CType(GetType(PolyhedralForm).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Dice), T)
    End Function

    Private Function Roll(ByVal count As String) As List(Of Integer)
        Dice.NumToRoll.Text = count
        Dice.RollButton.PerformClick()
        ' Cast(Of Integer) expects RollList to hold boxed Integers.
        Return Dice.RollList.Items.Cast(Of Integer)().ToList()
    End Function

    Private Function Total() As Integer
        ' CInt throws if the total box is blank or not a number.
        Return CInt(Dice.TotalRollBox.Text)
    End Function

    ''' <summary>Clicks Roll with this count and returns the title of the message that it shows.</summary>
    Private Function RollRefused(ByVal count As String) As String
        Dim title As String = Nothing
        Dice.NumToRoll.Text = count
        RunAndAnswer(AddressOf Dice.RollButton.PerformClick, Sub()
                                                                 ' The refusal window is taken as the last open form
                                                                 ' with Modal set. Its title is kept before closing
                                                                 ' it ends the modal loop.
                                                                 Dim message = Application.OpenForms.Cast(Of Form)().Last(Function(form) form.Modal)
                                                                 title = message.Text
                                                                 message.Close()
                                                             End Sub)
        Return title
    End Function

    ''' <summary>Opens Configure > Options, makes the changes, and clicks Continue.</summary>
    Private Sub ChooseOptions(ByVal changes As Action)
        Dice.MenuOptions.PerformClick()
        changes()
        Options.CloseBtn.PerformClick()
    End Sub

    ''' <summary>
    ''' Starts something that runs a message loop of its own (a modal window, or the program itself)
    ''' and, once that loop runs, calls answer, which must end it.
    ''' </summary>
    Private Shared Sub RunAndAnswer(ByVal start As Action, ByVal answer As Action)
        ' Windows Forms timers tick through the message loop on the UI thread. So the tick fires
        ' inside the loop that start runs, about 100 ms after start begins.
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   ' Stopping first makes answer run once, even if it pumps
                                   ' messages or takes longer than the interval.
                                   timer.Stop()
                                   answer()
                               End Sub
        timer.Start()
        ' Returns only once answer has ended the loop. If answer never ends it, the test hangs.
        start()
        timer.Dispose()
    End Sub

End Class
