''' <summary>
''' Collects the modifier and enhancement settings for the PolyhedralForm passed to the constructor
''' and copies them onto that form's controls when the user closes. Every handler reads or writes
''' through that stored reference, so it must not be Nothing. The check-state handlers enable or
''' disable the matching option controls as the user toggles them. LoadRadio's handler picks a
''' default weight from whichever die radio is checked on the main form. CloseBtn_Click pushes the
''' chosen state across, shows the main form and hides this one, so the same instance and its
''' settings can be reopened.
''' </summary>
Public Class OptionsForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Main form whose ModLabel, ModBox, EnhanceLabel, EnhanceBox, SoftwareIP1 and die radios this
    ''' form reads and writes; it is set only in the constructor.
    ''' </summary>
    Private DisplayMainForm As PolyhedralForm
    Public Sub New(ByVal DisplayMainForm As PolyhedralForm)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.DisplayMainForm = DisplayMainForm

    End Sub
    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        ' ========================================================================================
        ' Name : CloseBtn_Click
        ' Parameters : System.Object , System.EventArgs
        ' ========================================================================================

        If EnableMods.Checked Then
            ' With modifiers on, the checked sign radio sets the label text; if neither radio is
            ' checked, the label keeps whatever text it had, and ModValBox text is copied across
            ' as typed.
            DisplayMainForm.ModLabel.Visible = True
            DisplayMainForm.ModBox.Visible = True
            If AddModRadio.Checked Then
                DisplayMainForm.ModLabel.Text = "Modifier (+)"
            End If
            If MinsModRadio.Checked Then
                DisplayMainForm.ModLabel.Text = "Modifier (-)"
            End If
            DisplayMainForm.ModBox.Text = ModValBox.Text
        Else
            ' Turning modifiers off hides both controls and resets them; the Integer 0 is
            ' implicitly converted, so ModBox shows "0".
            DisplayMainForm.ModLabel.Visible = False
            DisplayMainForm.ModBox.Visible = False
            DisplayMainForm.ModLabel.Text = "Modifier(+-)"
            DisplayMainForm.ModBox.Text = 0
        End If
        If AllowEnhance.Checked Then

            ' The checked enhancement radio sets EnhanceBox; if none is checked, EnhanceBox keeps
            ' its previous text but is still made visible.
            DisplayMainForm.EnhanceLabel.Visible = True
            If ReRoll1Radio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Re-Roll"
            End If
            If AvgRadio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Avg"
            End If
            If LoadRadio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Load"
            End If
            DisplayMainForm.EnhanceBox.Visible = True
        End If
        ' This is the exact complement of the block above, so exactly one of the two runs; "----"
        ' marks that no enhancement is in use.
        If Not AllowEnhance.Checked Then
            DisplayMainForm.EnhanceLabel.Visible = False
            DisplayMainForm.EnhanceBox.Text = "----"
            DisplayMainForm.EnhanceBox.Visible = False
        End If
        ' SoftwareIP1 on the main form is turned off before that form is shown; Me.Hide rather
        ' than Close keeps this instance alive for the next visit.
        DisplayMainForm.SoftwareIP1.Enabled = False
        DisplayMainForm.Show()
        Me.Hide()

    End Sub
    Private Sub EnableMods_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableMods.CheckStateChanged
        ' ========================================================================================
        ' Name : EnableMods_CheckStateChanged
        ' Parameters : Object , System.EventArgs
        ' ========================================================================================

        ' Set other modifiers to enabled if mods are allowed
        If EnableMods.Checked = True Then
            AddModRadio.Enabled = True
            MinsModRadio.Enabled = True
            ModAmtLabel.Enabled = True
            ModValBox.Enabled = True
        ElseIf EnableMods.Checked = False Then
            AddModRadio.Enabled = False
            ' Unchecking resets the value to "0" before the box is disabled, so a stale amount
            ' cannot be copied to ModBox by CloseBtn_Click.
            ModValBox.Text = 0
            MinsModRadio.Enabled = False
            ModAmtLabel.Enabled = False
            ModValBox.Enabled = False
        End If

    End Sub
    Private Sub AllowEnhance_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AllowEnhance.CheckStateChanged
        ' ========================================================================================
        ' Name : AllowEnhance_CheckStateChanged
        ' Parameters : Object , System.EventArgs
        ' ========================================================================================

        ' If enhancements are allowed enable enhancement items
        If AllowEnhance.Checked Then
            ReRoll1Radio.Enabled = True
            AvgRadio.Enabled = True
            LoadRadio.Enabled = True

            ' Else disable enhancement items
        ElseIf Not AllowEnhance.Checked Then
            ReRoll1Radio.Enabled = False
            AvgRadio.Enabled = False
            LoadRadio.Enabled = False
            ' Turning enhancements off resets the weight to "1" but leaves WeightBox's enabled
            ' state to LoadRadio's handler.
            WeightBox.Text = 1
        End If

    End Sub
    ''' <summary>
    ''' Mirrors the enhancement half of CloseBtn_Click but leaves modifiers untouched and hides this
    ''' form without showing the main form; with no Handles clause it runs only if attached with
    ''' AddHandler.
    ''' </summary>
    Private Sub ContinueButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ========================================================================================
        ' Name : ContinueButton_Click
        ' Parameters : System.Object , System.EventArgs
        ' ========================================================================================

        If AllowEnhance.Checked Then
            DisplayMainForm.EnhanceLabel.Visible = True
            If ReRoll1Radio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Re-Roll"
            End If
            If AvgRadio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Avg"
            End If
            If LoadRadio.Checked Then
                DisplayMainForm.EnhanceBox.Text = "Load"
            End If
            DisplayMainForm.EnhanceBox.Visible = True
        End If
        If Not AllowEnhance.Checked Then
            DisplayMainForm.EnhanceLabel.Visible = False
            DisplayMainForm.EnhanceBox.Text = "----"
            DisplayMainForm.EnhanceBox.Visible = False
        End If
        DisplayMainForm.SoftwareIP1.Enabled = False
        Me.Hide()

    End Sub
    Private Sub LoadRadio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoadRadio.CheckedChanged
        ' ========================================================================================
        ' Name : LoadRadio_CheckedChanged
        ' Parameters : Object , System.EventArgs
        ' ========================================================================================

        ' If various die choices are made set the value to match
        If DisplayMainForm.Rolld4Radio.Checked = True Then
            ' The weight follows the main form's die: d4→2, d6→3, d8→4, d10→5, d12→6, d20→8, PD→5.
            ' For example, with Rolld20Radio checked, WeightBox becomes "8". Each If is
            ' independent, so if no die radio is checked the old text stays. CheckedChanged also
            ' fires on unchecking, so the weight is overwritten even when Load is deselected.
            Me.WeightBox.Text = 2
        End If
        If DisplayMainForm.Rolld6Radio.Checked = True Then
            Me.WeightBox.Text = 3
        End If
        If DisplayMainForm.Rolld8Radio.Checked = True Then
            Me.WeightBox.Text = 4
        End If
        If DisplayMainForm.Rolld10Radio.Checked = True Then
            Me.WeightBox.Text = 5
        End If
        If DisplayMainForm.RollD12Radio.Checked = True Then
            Me.WeightBox.Text = 6
        End If
        If DisplayMainForm.Rolld20Radio.Checked = True Then
            Me.WeightBox.Text = 8
        End If
        If DisplayMainForm.RollPDRadio.Checked = True Then
            Me.WeightBox.Text = 5
        End If

        ' Enable weight choice box for load, otherwise disable this option
        If LoadRadio.Checked Then
            ' The weight can be edited only while Load is the selected enhancement.
            WeightLabel.Enabled = True
            WeightBox.Enabled = True
        Else
            WeightLabel.Enabled = False
            WeightBox.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Empty handler, so edits to ModValBox, including the reset to "0", trigger nothing here.
    ''' </summary>
    Private Sub ModValBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModValBox.TextChanged
    End Sub
    Private Sub ModValBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModValBox.GotFocus
        ' Enable the inputpanel
        SoftwareIP2.Enabled = True
    End Sub
    Private Sub ModValBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModValBox.LostFocus
        ' Pairs with the GotFocus handlers so SoftwareIP2 is on only while ModValBox or WeightBox
        ' holds focus.
        SoftwareIP2.Enabled = False
    End Sub
    Private Sub WeightBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeightBox.GotFocus
        SoftwareIP2.Enabled = True
    End Sub
    Private Sub WeightBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WeightBox.LostFocus
        SoftwareIP2.Enabled = False
    End Sub
End Class
