''' <summary>
''' The window jobs: colour, about, help, register, settings, the info and swatch panels, the convert
''' panel's toggles and closing.
''' </summary>
Public Class WindowTests
    <Fact>
    Public Sub ColourDialogRecoloursTheWindowAndItsPanels()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Dim before As Color = form.BackColor
                   Using New DialogAnswers(Function(f)
                                               form.PaletteDialog.Color = Color.LightPink
                                               Return DialogResult.OK
                                           End Function)
                       form.FirstButton.PerformClick()
                   End Using
                   Assert.Equal({Color.LightPink, Color.LightPink, Color.LightPink, Color.LightPink}, {form.BackColor, form.RightPanel.BackColor, form.Panel9.BackColor, form.SwatchPanel.BackColor})
                   form.BackColor = before
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutHelpAndRegisterShowTheMainWindowAndSettingsOpensItsDialog()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Dim waitPanel As Control = form.Controls.Find(StringTable.GetString52(), True).Single()
                   For Each item As ToolStripItem In form.SplitButton1.DropDownItems
                       form.Hide()
                       item.PerformClick()
                       Assert.True(form.Visible)
                       Assert.False(waitPanel.Visible)
                   Next
                   Dim shown As Form = Nothing
                   Using New DialogAnswers(Function(f)
                                               shown = f
                                               Return DialogResult.OK
                                           End Function)
                       form.SplitButton1.PerformButtonClick()
                   End Using
                   Assert.IsType(Of SettingsForm)(shown)
                   Assert.Contains(form.SplitButton1, form.MainToolStrip.Items.Cast(Of ToolStripItem)())
               End Sub)
    End Sub

    <Fact>
    Public Sub InfoPanelOpensOverADisabledWindowAndClosesAgainAsDoesTheSwatchPanel()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   form.FooterApplyButton.PerformClick()
                   Assert.True(form.Panel1.Visible)
                   Assert.False(form.TableLayoutPanel1.Enabled)
                   form.Button1.PerformClick()
                   Assert.False(form.Panel1.Visible)
                   Assert.True(form.TableLayoutPanel1.Enabled)
                   form.SwatchPanel.Visible = True
                   form.OkButton.PerformClick()
                   Assert.False(form.SwatchPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConvertPanelTogglesTargetFolderAgainstSameFolder()
        Ui.Run(Sub()
                   Dim form As MainForm = ListTests.EmptyWindow()
                   form.CloseButton.PerformClick()
                   Assert.True(form.NavigationPanel.Visible)
                   form.TargetFolderCheckBox.Checked = True
                   Assert.False(form.SameFolderCheckBox.Checked)
                   Assert.False(form.FilterTextBox.Enabled)
                   Assert.Equal("", form.FilterTextBox.Text)
                   Assert.True(form.TargetFolderButton.Enabled AndAlso form.OverwriteCheckBox.Checked)
                   Using New DialogAnswers(DialogAnswers.Folder(form.FolderBrowserDialog1, "/tmp"))
                       form.TargetFolderButton.PerformClick()
                   End Using
                   Assert.Equal("/tmp", form.TargetFolderText.Text)
                   form.SameFolderCheckBox.Checked = True
                   Assert.False(form.TargetFolderCheckBox.Checked)
                   Assert.Equal(StringTable.GetString553(), form.FilterTextBox.Text)
                   Assert.False(form.TargetFolderText.Enabled OrElse form.TargetFolderButton.Enabled OrElse form.OverwriteCheckBox.Enabled)
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.OK))
                       form.ProcessButton.PerformClick()
                       Assert.Equal({StringTable.GetString550()}, answers.Messages)
                   End Using
                   form.CancelButton2.PerformClick()
                   Assert.False(form.NavigationPanel.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClosingAsksTwiceAndStaysOpenWhenDeclined()
        Ui.Run(Sub()
                   Dim form As MainForm = Ui.Window()
                   Using answers As New DialogAnswers(DialogAnswers.Reply(DialogResult.Cancel), DialogAnswers.Reply(DialogResult.No))
                       form.Close()
                       Assert.Equal({StringTable.GetString537(), StringTable.GetString558()}, answers.Messages)
                   End Using
                   Assert.True(form.Visible AndAlso Not form.IsDisposed)
               End Sub)
    End Sub
End Class
