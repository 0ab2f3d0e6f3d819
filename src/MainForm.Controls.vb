' Declares the form's controls as fields, plus three delegate types for adding list rows, setting
' a property from text and adding a list item. Every control is declared WithEvents, so handler
' methods in other parts of this partial class can attach to it with a Handles clause. The fields
' hold controls of this form, shared by every part of the class.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control instance to one moves any
    ''' Handles-bound handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents SuffixText As System.Windows.Forms.TextBox
    Friend WithEvents SuffixLabel As System.Windows.Forms.Label
    Friend WithEvents SettingsPanel As Panel
    Friend WithEvents TitleLabel As Label
    Friend WithEvents FontPanel As Panel
    Friend WithEvents TargetPanel As Panel
    Friend WithEvents TimestampFolderCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents SameFolderCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Shadows is needed because Form already has a CancelButton property of type IButtonControl;
    ''' inside this class the name now means this Button, and the inherited property is hidden
    ''' rather than set.
    ''' </summary>
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents TargetFolderButton As System.Windows.Forms.Button
    Friend WithEvents ProcessButton As System.Windows.Forms.Button
    Friend WithEvents TargetFolderText As System.Windows.Forms.TextBox
    Friend WithEvents TargetFolderCheckBox As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The ToolStrip-typed labels, combos, separators and buttons are strip items, not Controls,
    ''' but WithEvents still lets them take Handles clauses.
    ''' </summary>
    Friend WithEvents FontLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents TargetFontLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents FontNameCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TargetFontCombo As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents FirstSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SecondSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FileListLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents SavedPathHeader As System.Windows.Forms.ColumnHeader
    Friend WithEvents AddFontButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents MaintainFormattingCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents AddFolderToolButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents TypingErrorCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents FontListSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents FontList As System.Windows.Forms.ListBox
    Friend WithEvents ThirdSeparator As ToolStripSeparator
    Friend WithEvents HeaderPanel As Panel
    Friend WithEvents WindowColourToolButton As ToolStripButton
    ''' <summary>
    ''' These three are Private, so unlike the Friend controls above, only MainForm's own code can
    ''' reach them.
    ''' </summary>
    Private WithEvents OtpPanel As Panel
    Private WithEvents FirstLabel As Label
    Private WithEvents SecondLabel As Label


    ''' <summary>
    ''' The second parameter is the row's image index, an Integer, so callers pass a number, not
    ''' event arguments.
    ''' </summary>
    Public Delegate Sub AddRowHandler(ByVal list As Object, ByVal imageIndex As Integer, ByVal fileName As String, ByVal filePath As String)

    ''' <summary>
    ''' Here target is typed as Object, so a handler must cast it before use.
    ''' </summary>
    Public Delegate Sub SetPropertyHandler(ByVal control As Object, ByVal target As Object, ByVal value As String)

    ''' <summary>
    ''' Unlike the two delegates above, the list here is typed ListBox, so a handler can use it
    ''' without a cast.
    ''' </summary>
    Public Delegate Sub AddListItemHandler(ByVal list As ListBox, ByVal item As String)
End Class
