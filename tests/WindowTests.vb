''' <summary>
''' The window jobs: colour, about, help, register, settings, the info and swatch panels, the convert
''' panel's toggles and closing.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub ColourDialogRecoloursTheWindowAndItsPanels()
        ' Runs on the UI through Ui.Run. The DialogAnswers hook stands in for the palette dialog:
        ' it sets PaletteDialog.Color and answers OK, so the tool button applies that colour
        ' without a real dialog opening.
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Dim before As Color = form.BackColor
                   Using New DialogAnswers(Function(f)
                                               form.PaletteDialog.Color = Color.LightPink
                                               Return DialogResult.OK
                                           End Function)
                       form.WindowColourToolButton.PerformClick()
                   End Using
                   ' One array comparison checks that the window and all three panels took the
                   ' same chosen colour.
                   Assert.Equal({Color.LightPink, Color.LightPink, Color.LightPink, Color.LightPink}, {form.BackColor, form.BusyPanel.BackColor, form.FolderOptionsPanel.BackColor, form.ViewOptionsPanel.BackColor})
                   ' Puts the back colour back so the form leaves this test as it came in.
                   form.BackColor = before
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutHelpAndRegisterShowTheMainWindowAndSettingsOpensItsDialog()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   ' Searches the whole control tree because the second argument is True. Single()
                   ' fails the test unless exactly one control has that name.
                   Dim waitPanel As Control = form.Controls.Find(StringTable.GetString52(), True).Single()
                   ' Hides the form before clicking each drop-down item. Visible being True
                   ' afterwards therefore shows that the item itself brought the main window back,
                   ' while the found panel stays hidden.
                   For Each item As ToolStripItem In form.SettingsSplitButton.DropDownItems
                       form.Hide()
                       item.PerformClick()
                       Assert.True(form.Visible)
                       Assert.False(waitPanel.Visible)
                   Next
                   Dim shown As Form = Nothing
                   ' Records whichever form the hook is handed so its type can be checked.
                   ' PerformButtonClick fires the split button's main part, not a drop-down item.
                   Using New DialogAnswers(Function(f)
                                               shown = f
                                               Return DialogResult.OK
                                           End Function)
                       form.SettingsSplitButton.PerformButtonClick()
                   End Using
                   Assert.IsType(Of SettingsForm)(shown)
                   Assert.Contains(form.SettingsSplitButton, form.MainToolStrip.Items.Cast(Of ToolStripItem)())
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoPanelOpensOverADisabledWindowAndClosesAgainAsDoesTheSwatchPanel()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   ' Opening the info panel disables WindowLayout, and its close button enables it
                   ' again.
                   form.InformationButton.PerformClick()
                   Assert.True(form.InformationPanel.Visible)
                   Assert.False(form.WindowLayout.Enabled)
                   form.CloseInformationButton.PerformClick()
                   Assert.False(form.InformationPanel.Visible)
                   Assert.True(form.WindowLayout.Enabled)
                   ' Shows the swatch panel directly rather than through a button, so only its OK
                   ' button's hiding is under test.
                   form.ViewOptionsPanel.Visible = True
                   form.OkButton.PerformClick()
                   Assert.False(form.ViewOptionsPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertPanelTogglesTargetFolderAgainstSameFolder()
        Ui.Run(Sub()
                   Dim form As MainForm = ListTests.EmptyWindow()
                   form.ConvertToolButton.PerformClick()
                   Assert.True(form.ConvertPanel.Visible)
                   ' Ticking target folder clears same folder, empties and disables the suffix
                   ' box, and leaves the folder button enabled with timestamp folder ticked.
                   form.TargetFolderCheckBox.Checked = True
                   Assert.False(form.SameFolderCheckBox.Checked)
                   Assert.False(form.NameSuffixText.Enabled)
                   Assert.Equal("", form.NameSuffixText.Text)
                   Assert.True(form.TargetFolderButton.Enabled AndAlso form.TimestampFolderCheckBox.Checked)
                   ' DialogAnswers.Folder makes the folder browser return "/tmp", which the button
                   ' then copies into TargetFolderText.
                   Using New DialogAnswers(DialogAnswers.Folder(form.FolderBrowserDialog1, "/tmp"))
                       form.TargetFolderButton.PerformClick()
                   End Using
                   Assert.Equal("/tmp", form.TargetFolderText.Text)
                   ' Switching back reverses the effect: the suffix is refilled and all three
                   ' target-folder controls are disabled.
                   form.SameFolderCheckBox.Checked = True
                   Assert.False(form.TargetFolderCheckBox.Checked)
                   Assert.Equal(StringTable.GetString553(), form.NameSuffixText.Text)
                   Assert.False(form.TargetFolderText.Enabled OrElse form.TargetFolderButton.Enabled OrElse form.TimestampFolderCheckBox.Enabled)
                   ' Every dialog is answered OK and its message is recorded. The comparison with
                   ' a one-element array fails if processing shows any message other than, or
                   ' besides, the expected one.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       form.ProcessButton.PerformClick()
                       Assert.Equal({StringTable.GetString550()}, answers.Messages)
                   End Using
                   form.CancelConvertButton.PerformClick()
                   Assert.False(form.ConvertPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksTwiceAndStaysOpenWhenDeclined()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   ' Replies are used in order: Cancel for the first prompt and No for the second.
                   ' The form must stay visible and undisposed, so declining leaves it open.
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.Cancel), DialogAnswers.Reply(DialogResult.No))
                       form.Close()
                       Assert.Equal({StringTable.GetString537(), StringTable.GetString558()}, answers.Messages)
                   End Using
                   Assert.True(form.Visible AndAlso Not form.IsDisposed)
               End Sub)
    End Sub
End Class
