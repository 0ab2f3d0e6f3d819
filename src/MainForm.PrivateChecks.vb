' Holds two form checkboxes, declared WithEvents so Handles clauses can bind their events.
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    Private WithEvents _allFilesCheck As System.Windows.Forms.CheckBox
    Private WithEvents _loadOnlyCheck As System.Windows.Forms.CheckBox
End Class
