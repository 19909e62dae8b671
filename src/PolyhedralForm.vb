' Rolls a chosen number of dice (d4, d6, d8, d10, d12, d20 or percentile) in a Windows Forms
' window, listing each die and keeping a running total. RollButton_Click checks the count, then
' runs the block for the checked die type. For each die it calls FindDieLb to get the lowest face,
' draws with Rnd, may average three draws or reroll ones, clamps to the top face, and calls
' FindModNumber to add a per-die modifier. Every option is read live from one OptionsForm
' instance. Choosing a die type writes a default weight into that form's WeightBox. The running
' total lives in TotalRollBox's text, which is reset to 0 before each batch.
Option Strict On
Option Explicit On 

Public Class PolyhedralForm

    ''' <summary>
    ''' The child forms below are field initializers, so they already exist by the time
    ''' InitializeComponent runs after MyBase.New().
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' The About and ReadMe forms are created once and reused, and the menu shows them modally.
    ''' </summary>
    Dim ShowAbout As New AboutForm
    Dim ShowReadMe As New ReadMeForm
    ''' <summary>
    ''' The options form gets this form in its constructor and is shown modeless. Its checkboxes,
    ''' radios and text boxes can change between rolls, and each roll, FindDieLb and FindModNumber
    ''' read them directly.
    ''' </summary>
    Dim ShowOptions As New OptionsForm(Me)

    ''' <summary>
    ''' Total for the batch so far. For each die it is recomputed from TotalRollBox's text plus the
    ''' new roll and any modifier, then written back to that box.
    ''' </summary>
    Private TotalRoll As Integer
    ''' <summary>
    ''' Dice still to roll. The running loop counts it down to zero, so any later die block's While
    ''' loop in the same click does not run.
    ''' </summary>
    Private RollNum As Integer
    ''' <summary>
    ''' Lowest value one draw can give, set before each die by FindDieLb. It is 1 normally, or the
    ''' options form's weight when loaded dice are on.
    ''' </summary>
    Private dielb As Integer
    ''' <summary>
    ''' Modifier added to the total after every die, not once per batch. FindModNumber sets it.
    ''' </summary>
    Private ModNum As Integer
    ''' <summary>
    ''' Roll1 to Roll3 are shared by the d4 to d20 average paths and are overwritten for
    ''' every die.
    ''' </summary>
    Private Roll1 As Integer
    Private Roll2 As Integer
    Private Roll3 As Integer

    ''' <summary>
    ''' Entry point: runs the message loop on a new main form until the form closes.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(New PolyhedralForm())
    End Sub

    Private Sub MenuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuExit.Click
        Application.Exit()
    End Sub

    Private Sub MenuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuAbout.Click
        ShowAbout.ShowDialog()
    End Sub

    ''' <summary>
    ''' Show, not ShowDialog, keeps the options window open beside the main form while rolling.
    ''' </summary>
    Private Sub MenuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuOptions.Click
        ShowOptions.Show()
    End Sub

    Private Sub MenuReadMe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuReadMe.Click
        ShowReadMe.ShowDialog()
    End Sub

    Private Sub RollButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RollButton.Click

        ' Clears any error state left over before the handler is installed.
        On Error GoTo -1
        ' From here on, any run-time error jumps to ValidateErr. This includes a non-numeric
        ' count, or non-numeric weight or modifier text in the options form.
        On Error GoTo ValidateErr

        ' An empty count box is treated as a request for one die.
        If NumToRoll.Text = vbNullString Then
            NumToRoll.Text = "1"
        End If

        ' CInt rounds a fractional entry to the nearest whole number, with ties to even, so "2.5"
        ' rolls 2 dice. Text that is not a number raises an error instead.
        RollNum = CInt(NumToRoll.Text)

        ' Only 1 to 512 dice are rolled. Zero, negatives and larger counts take the Else branch to
        ' the message.
        If RollNum >= 1 AndAlso RollNum <= 512 Then


            ' Update Mod # Textbox from options if needed


            If ModBox.Visible = True Then
                ' Copies the options form's modifier into ModBox only while ModBox is visible. The
                ' modifier actually added comes from FindModNumber, not from ModBox.
                ModBox.Text = ShowOptions.ModValBox.Text
            End If

            ' Clear the lists/text boxes

            RollList.Items.Clear()
            ' Each die's total is computed by reading this text back, so "0" makes the batch total
            ' start from zero.
            TotalRollBox.Text = "0"

            ' ********************************************
            ' **************** d4 Roll Code **************
            ' ********************************************

            If Rolld4Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    Dim Roll As Integer
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then

                        ' Average mode draws three times and rounds the mean. With dielb 1 and
                        ' draws 1, 2 and 4, the sum 7 over 3 is 2.33, which rounds to 2. A sum
                        ' divided by 3 never ends in exactly .5, so the ties-to-even rule of
                        ' Math.Round never applies.
                        If ShowOptions.AvgRadio.Checked = True Then
                            ' Randomize reseeds Rnd from the system timer before each draw. Int(4
                            ' * Rnd()) is 0 to 3, so adding dielb gives dielb to dielb + 3.
                            Randomize()
                            Roll1 = CInt(Int((4 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((4 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((4 * Rnd()) + dielb))

                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((4 * Rnd()) + dielb))

                            ' Reroll mode redraws any result of 1 or less until it is above 1, so
                            ' with dielb 1 a d4 gives only 2, 3 or 4. With dielb 2 or more the
                            ' condition never holds.
                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((4 * Rnd()) + dielb))
                                End While
                            End If
                        End If

                    Else
                        Randomize()
                        Roll = CInt(Int((4 * Rnd()) + dielb))
                    End If

                    ' Reachable only when dielb is above 1. With weight 2 a d4 draws 2 to 5, and
                    ' the 5 folds into 4, so 4 comes up half the time.
                    If Roll > 4 Then
                        Roll = 4
                    End If

                    ' The list shows the die value before the modifier, while the total includes
                    ' modifiers.
                    RollList.Items.Add(Roll)

                    ' The previous total is parsed from the box, the new roll is added, and the
                    ' result is written back at the end of the pass.
                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    ' The modifier is added once per die. Three d6 showing 2, 5 and 4 with +1 give
                    ' totals of 3, 9 and 14.
                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    ' Counting down to zero ends this loop and leaves RollNum at 0 for every die
                    ' block after it.
                    RollNum -= 1

                End While

            End If

            ' ********************************************
            ' **************** d6 Roll Code **************
            ' ********************************************

            If Rolld6Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    Dim Roll As Integer
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then

                        ' Same average scheme as the d4, over faces dielb to dielb + 5. With dielb
                        ' 1 and draws 6, 6 and 5, the mean 5.67 rounds to 6.
                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            Roll1 = CInt(Int((6 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((6 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((6 * Rnd()) + dielb))

                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((6 * Rnd()) + dielb))

                            ' With dielb 1, only faces 2 to 6 survive the reroll loop.
                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((6 * Rnd()) + dielb))
                                End While
                            End If
                        End If

                    Else
                        Randomize()
                        Roll = CInt(Int((6 * Rnd()) + dielb))
                    End If


                    ' With the default d6 weight of 3, draws run 3 to 8. The values 6, 7 and 8 all
                    ' become 6, so 6 shows up half the time.
                    If Roll > 6 Then
                        Roll = 6
                    End If

                    RollList.Items.Add(Roll)

                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If

            ' ********************************************
            ' **************** d8 Roll Code **************
            ' ********************************************
            If Rolld8Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    Dim Roll As Integer
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then

                        ' Average of three d8 draws. For example, 1, 8 and 3 give 12 / 3 = 4
                        ' exactly.
                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            Roll1 = CInt(Int((8 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((8 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((8 * Rnd()) + dielb))

                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((8 * Rnd()) + dielb))

                            ' The loop only stops on a value above 1. With dielb 1 the d8 results
                            ' are 2 to 8.
                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((8 * Rnd()) + dielb))
                                End While
                            End If
                        End If


                    Else
                        Randomize()
                        Roll = CInt(Int((8 * Rnd()) + dielb))
                    End If

                    ' With the default weight of 4, draws run 4 to 11. The four values 8 to 11
                    ' fold into 8, so 8 comes up half the time.
                    If Roll > 8 Then
                        Roll = 8
                    End If

                    RollList.Items.Add(Roll)

                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If

            ' ********************************************
            ' **************** d10 Roll Code *************
            ' ********************************************

            If Rolld10Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    Dim Roll As Integer
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then

                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            ' Int(10 * Rnd()) spans 0 to 9, so with dielb 1 each of Roll1 to Roll3
                            ' lies in 1 to 10 before averaging.
                            Roll1 = CInt(Int((10 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((10 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((10 * Rnd()) + dielb))

                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((10 * Rnd()) + dielb))

                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((10 * Rnd()) + dielb))
                                End While
                            End If
                        End If

                    Else
                        Randomize()
                        Roll = CInt(Int((10 * Rnd()) + dielb))
                    End If

                    ' The default weight of 5 gives draws of 5 to 14, and 10 through 14 all fold
                    ' into 10.
                    If Roll > 10 Then
                        Roll = 10
                    End If

                    RollList.Items.Add(Roll)

                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If


            ' ********************************************
            ' ************** d12 Roll Code ***************
            ' ********************************************

            If RollD12Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    Dim Roll As Integer
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then

                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            Roll1 = CInt(Int((12 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((12 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((12 * Rnd()) + dielb))

                            ' Draws 12, 1 and 1 give 14 / 3 = 4.67, which rounds to 5.
                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((12 * Rnd()) + dielb))

                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((12 * Rnd()) + dielb))
                                End While
                            End If
                        End If

                    Else
                        Randomize()
                        Roll = CInt(Int((12 * Rnd()) + dielb))
                    End If

                    ' The default weight of 6 gives draws of 6 to 17, and 12 through 17 all become
                    ' 12.
                    If Roll > 12 Then
                        Roll = 12
                    End If

                    RollList.Items.Add(Roll)

                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If

            ' ********************************************
            ' ************ d20 Roll Code *****************
            ' ********************************************

            If Rolld20Radio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()
                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    Dim Roll As Integer

                    If ShowOptions.AllowEnhance.Checked = True Then
                        ' ********************************************
                        ' ************ d20 "Average" Roll Code *******
                        ' ********************************************
                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            Roll1 = CInt(Int((20 * Rnd()) + dielb))

                            Randomize()
                            Roll2 = CInt(Int((20 * Rnd()) + dielb))

                            Randomize()
                            Roll3 = CInt(Int((20 * Rnd()) + dielb))

                            ' Averaging three draws from 1 to 20 still gives 1 to 20, but values
                            ' near 10 and 11 become far more common than the ends.
                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))
                        Else
                            Randomize()
                            Roll = CInt(Int((20 * Rnd()) + dielb))

                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso Roll <= 1 Then
                                While Roll <= 1
                                    Randomize()
                                    Roll = CInt(Int((20 * Rnd()) + dielb))
                                End While
                            End If
                        End If
                    Else
                        Randomize()
                        Roll = CInt(Int((20 * Rnd()) + dielb))
                    End If

                    ' The default weight of 8 gives draws of 8 to 27. The eight values 20 to 27
                    ' fold into 20, so 20 comes up 8 times in 20.
                    If Roll > 20 Then
                        Roll = 20
                    End If

                    RollList.Items.Add(Roll)

                    TotalRoll = CInt(Roll + CDbl(TotalRollBox.Text))

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If


            ' ********************************************
            ' ************ Percentile Roll Code **********
            ' ********************************************

            If RollPDRadio.Checked = True Then

                ' Start a "While" loop to "Roll" the dice...
                While RollNum >= 1

                    ' Find the lowest roll value.
                    FindDieLb()

                    ' Capping the lower bound at 10 keeps each digit draw starting no higher than
                    ' 10, which later reads as 0.
                    If dielb > 10 Then
                        dielb = 10
                    End If

                    Dim Roll As Integer
                    ' These locals shadow the Roll1 to Roll3 fields, so percentile averaging
                    ' leaves those fields untouched.
                    Dim Roll1 As Integer
                    Dim Roll2 As Integer
                    Dim TensDigit As Integer
                    Dim UnitsDigit As Integer
                    Dim Roll3 As Integer

                    ' Check for re-roll of low value rolls and re-roll accordingly...	
                    If ShowOptions.AllowEnhance.Checked = True Then
                        ' ********************************************
                        ' ******** Percentile "Average" Roll Code ****
                        ' ********************************************
                        If ShowOptions.AvgRadio.Checked = True Then
                            Randomize()
                            ' Each digit is drawn like a d10, from dielb to dielb + 9, and capped
                            ' at 10. A 10 then reads as 0, so with dielb 1 each digit is uniform
                            ' over 0 to 9.
                            TensDigit = CInt(Int((10 * Rnd()) + dielb))

                            If TensDigit > 10 Then
                                TensDigit = 10
                            End If

                            Randomize()
                            UnitsDigit = CInt(Int((10 * Rnd()) + dielb))

                            If UnitsDigit > 10 Then
                                UnitsDigit = 10
                            End If

                            If TensDigit = 10 Then
                                TensDigit = 0
                            End If

                            If UnitsDigit = 10 Then
                                UnitsDigit = 0
                            End If

                            ' The digits are joined as text and then parsed. Tens 3 and units 7
                            ' give "37", which is 37; tens 0 and units 5 give "05", which is 5.
                            Roll1 = CInt(TensDigit & UnitsDigit)
                            ' First 2d10 roll for the average...

                            Randomize()
                            TensDigit = CInt(Int((10 * Rnd()) + dielb))

                            If TensDigit > 10 Then
                                TensDigit = 10
                            End If

                            Randomize()
                            UnitsDigit = CInt(Int((10 * Rnd()) + dielb))

                            If UnitsDigit > 10 Then
                                UnitsDigit = 10
                            End If

                            If TensDigit = 10 Then
                                TensDigit = 0
                            End If

                            If UnitsDigit = 10 Then
                                UnitsDigit = 0
                            End If

                            Roll2 = CInt(TensDigit & UnitsDigit)
                            ' Second 2d10 roll for the average...

                            Randomize()
                            TensDigit = CInt(Int((10 * Rnd()) + dielb))

                            If TensDigit > 10 Then
                                TensDigit = 10
                            End If

                            Randomize()
                            UnitsDigit = CInt(Int((10 * Rnd()) + dielb))

                            If UnitsDigit > 10 Then
                                UnitsDigit = 10
                            End If

                            If TensDigit = 10 Then
                                TensDigit = 0
                            End If

                            If UnitsDigit = 10 Then
                                UnitsDigit = 0
                            End If

                            Roll3 = CInt(TensDigit & UnitsDigit)
                            ' Third 2d10 roll for the average...

                            Roll = CInt(Math.Round((Roll1 + Roll2 + Roll3) / 3, 0))

                        Else
                            Randomize()
                            TensDigit = CInt(Int((10 * Rnd()) + dielb))

                            ' Only a digit of exactly 1 is redrawn, checked before 10 is read as
                            ' 0. With reroll on, no result has a tens digit of 1 (10 to 19) or a
                            ' units digit of 1.
                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso TensDigit = 1 Then
                                While TensDigit = 1
                                    Randomize()
                                    TensDigit = CInt(Int((10 * Rnd()) + dielb))
                                End While
                            End If

                            If TensDigit > 10 Then
                                TensDigit = 10
                            End If

                            Randomize()
                            UnitsDigit = CInt(Int((10 * Rnd()) + dielb))

                            If ShowOptions.ReRoll1Radio.Checked = True AndAlso UnitsDigit = 1 Then
                                While UnitsDigit = 1
                                    Randomize()
                                    UnitsDigit = CInt(Int((10 * Rnd()) + dielb))
                                End While
                            End If

                            If UnitsDigit > 10 Then
                                UnitsDigit = 10
                            End If

                            If TensDigit = 10 Then
                                TensDigit = 0
                            End If

                            If UnitsDigit = 10 Then
                                UnitsDigit = 0
                            End If

                            Roll = CInt(TensDigit & UnitsDigit)
                        End If
                    Else
                        Randomize()
                        ' Plain percentile roll: two d10-style digits starting at dielb, capped at
                        ' 10 and read as 0. With weight 5, each digit is 5 to 9 one time in ten
                        ' each, and 0 half the time.
                        TensDigit = CInt(Int((10 * Rnd()) + dielb))

                        If TensDigit > 10 Then
                            TensDigit = 10
                        End If

                        Randomize()
                        UnitsDigit = CInt(Int((10 * Rnd()) + dielb))

                        If UnitsDigit > 10 Then
                            UnitsDigit = 10
                        End If

                        If TensDigit = 10 Then
                            TensDigit = 0
                        End If

                        If UnitsDigit = 10 Then
                            UnitsDigit = 0
                        End If

                        Roll = CInt(TensDigit & UnitsDigit)
                    End If

                    ' A "00" result is read as 100, so percentile results run 1 to 100.
                    If Roll = 0 Then
                        Roll = 100
                    End If

                    RollList.Items.Add(Roll)

                    ' Same running-total step as the other dice, with the modifier added per die.
                    TotalRoll = CInt(CDbl(TotalRollBox.Text) + Roll)

                    If ShowOptions.EnableMods.Checked = True Then
                        FindModNumber()
                        TotalRoll += ModNum
                    End If

                    TotalRollBox.Text = CStr(TotalRoll)

                    RollNum -= 1

                End While

            End If

        Else

' This is reached from the Else for counts outside 1 to 512 and by jump from any run-time error.
' Execution then falls through to reset NumToRoll and leave.
ValidateErr:
            MsgBox("You have either not specified enough dice or tried too many.  A correct entry is from 1 to 512.", MsgBoxStyle.Critical, "Invalid # To Roll")

            ' Puts a usable count back before the shared exit code below runs.
            NumToRoll.Text = "1"

        End If

        ' Every click, valid or not, ends with the count box back at 1.
        NumToRoll.Text = "1"
        ' Clears any error state raised during the click before leaving.
        On Error GoTo -1

    End Sub

    ''' <summary>
    ''' Sets dielb to the options form's WeightBox value only when enhancements are allowed and
    ''' loaded dice are selected; otherwise it is 1. The average and reroll paths use this same
    ''' bound. Non-numeric weight text makes CInt raise an error, which RollButton_Click's handler
    ''' catches.
    ''' </summary>
    Private Sub FindDieLb()
        If ShowOptions.AllowEnhance.Checked = True Then
            If ShowOptions.LoadRadio.Checked = True Then
                ' Load Dice
                dielb = CInt(ShowOptions.WeightBox.Text)
            Else
                dielb = 1
            End If
        Else
            dielb = 1
        End If
    End Sub

    ''' <summary>
    ''' Reads ModValBox as a whole number: positive when adding, negated when subtracting. For
    ''' example, "2" with the minus radio gives -2. If mods are enabled but neither radio is
    ''' checked, ModNum keeps the value from its last assignment.
    ''' </summary>
    Private Sub FindModNumber()
        ' Find any modifiers per roll to use per roll
        If ShowOptions.EnableMods.Checked = True Then
            If ShowOptions.AddModRadio.Checked = True Then
                ModNum = CInt(ShowOptions.ModValBox.Text)
            End If

            If ShowOptions.MinsModRadio.Checked = True Then
                ModNum = CInt(ShowOptions.ModValBox.Text)
                ModNum *= -1
            End If
        Else
            ModNum = 0
        End If

    End Sub

    ''' <summary>
    ''' Choosing a die type writes its default load into the options form's WeightBox, replacing any
    ''' weight typed earlier. The d4 gets 2, so loaded draws run 2 to 5.
    ''' </summary>
    Private Sub Rolld4Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rolld4Radio.CheckedChanged
        If Rolld4Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "2"
        End If
    End Sub

    Private Sub Rolld6Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rolld6Radio.CheckedChanged
        If Rolld6Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "3"
        End If
    End Sub

    ''' <summary>
    ''' The d8 default of 4 gives loaded draws of 4 to 11, which fold to 8 half the time.
    ''' </summary>
    Private Sub Rolld8Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rolld8Radio.CheckedChanged
        If Rolld8Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "4"
        End If
    End Sub

    Private Sub Rolld10Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rolld10Radio.CheckedChanged
        If Rolld10Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "5"
        End If
    End Sub

    ''' <summary>
    ''' The d12 default of 6 gives loaded draws of 6 to 17.
    ''' </summary>
    Private Sub RollD12Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RollD12Radio.CheckedChanged
        If RollD12Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "6"
        End If
    End Sub

    ''' <summary>
    ''' The d20 default of 8 gives loaded draws of 8 to 27, folded down to 20.
    ''' </summary>
    Private Sub Rolld20Radio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Rolld20Radio.CheckedChanged
        If Rolld20Radio.Checked = True Then
            ShowOptions.WeightBox.Text = "8"
        End If
    End Sub

    ''' <summary>
    ''' The percentile default matches the d10's 5 because each percentile digit is drawn like a d10
    ''' with the same bound.
    ''' </summary>
    Private Sub RollPDRadio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RollPDRadio.CheckedChanged
        If RollPDRadio.Checked = True Then
            ShowOptions.WeightBox.Text = "5"
        End If
    End Sub

    ''' <summary>
    ''' SoftwareIP1 is enabled only while the count box has focus, and the LostFocus handler below
    ''' turns it off again.
    ''' </summary>
    Private Sub NumToRoll_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumToRoll.GotFocus
        'Turn On Soft IP.
        SoftwareIP1.Enabled = True
    End Sub

    Private Sub NumToRoll_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumToRoll.LostFocus
        'Turn off Soft IP.
        SoftwareIP1.Enabled = False
    End Sub

End Class
