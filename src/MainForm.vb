' Declares the state of a Windows Forms window: private working fields of string, date, numeric,
' array and object types, followed by Friend WithEvents references to panels, radio buttons,
' buttons, check boxes, list view columns, tool strip items and dialogs. The DesignerGenerated
' attribute marks the class as maintained by the Windows Forms designer. The WithEvents fields let
' handlers bind to control events through Handles clauses. No field gets an initial value here, so
' each starts at its type's default until it is assigned.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Dim at class level makes these fields Private, so only members of MainForm can read or write
    ''' them.
    ''' </summary>
    Dim _defaultItem As String
    Dim _nameSuffix As String
    Dim _timestampText As String
    ''' <summary>
    ''' Both Date fields hold Date.MinValue until they are assigned, and the TimeSpan below starts
    ''' at TimeSpan.Zero.
    ''' </summary>
    Dim _startTime As Date
    Dim _endTime As Date
    Dim _elapsed As TimeSpan
    Dim _elapsedText As String
    Dim _targetFolder As String
    ''' <summary>
    ''' An array declared without bounds is Nothing until it is assigned, not an empty array, so
    ''' reading Length or running For Each over it before then throws NullReferenceException.
    ''' </summary>
    Dim _folderList() As String
    Dim _keywords() As String
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Dim _isCancelled As Boolean
    Dim _fileExtension As String
    ''' <summary>
    ''' Holds a reference to a column header and starts as Nothing.
    ''' </summary>
    Dim _sortColumn As ColumnHeader
    ''' <summary>
    ''' These Double fields start at 0. Dividing by one of them while it is still 0 gives Infinity
    ''' (5 / 0) or NaN (0 / 0) rather than an exception.
    ''' </summary>
    Dim _totalSize As Double
    Dim _processedSize As Double
    Dim _processingRate As Double
    Dim _maxValue As Double
    Dim _minValue As Double
    Dim _averageValue As Double
    Dim _statsText As String
    Dim _outputPath As String
    Dim _reportFormat As String
    Dim _suffix As String
    Dim _fontName As String
    Dim _startPosition As Double
    Dim _endPosition As Double
    Dim _pageWidth As Double
    Dim _pageHeight As Double
    Dim _charTotal As Double
    ''' <summary>
    ''' Like the arrays above, this is Nothing until it is assigned.
    ''' </summary>
    Dim _selectedPaths() As String
    Dim _currentItem As ListViewItem
    Dim _sourceFontName As String
    Dim _targetFontName As String
    ''' <summary>
    ''' Declared as Object, so any member call on it is late bound. Such a call compiles only with
    ''' Option Strict Off, and a wrong member name fails only when the call runs.
    ''' </summary>
    Dim _wordApplication As Object
    Dim _wordCount As Long
    Dim _progressForm As ProgressForm
    ''' <summary>
    ''' Holds non-control components that the designer adds. It is not WithEvents, so no Handles
    ''' clause can bind to it.
    ''' </summary>
    Private _components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend allows access from anywhere in the assembly. Assigning a new instance to a WithEvents
    ''' field detaches its Handles-bound handlers from the old object and attaches them to the new
    ''' one.
    ''' </summary>
    Friend WithEvents _directoryPanel As System.Windows.Forms.Panel
    Friend WithEvents _nativeDirRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _allDirRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _changeFolderButton As System.Windows.Forms.Button
    Friend WithEvents _directoryGroup As System.Windows.Forms.GroupBox
    Friend WithEvents _loadOnlyCombo As System.Windows.Forms.ComboBox
    Friend WithEvents _statsPanel As System.Windows.Forms.Panel
    Friend WithEvents _logPanel As System.Windows.Forms.Panel
    Friend WithEvents _progressPanel As System.Windows.Forms.Panel
    Friend WithEvents _wordStatsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _modePanel As System.Windows.Forms.Panel
    Friend WithEvents _cancelStatsButton As System.Windows.Forms.Button
    Friend WithEvents _openStatsButton As System.Windows.Forms.Button
    Friend WithEvents _wordPanel As System.Windows.Forms.Panel
    Friend WithEvents _wordLabel As System.Windows.Forms.Label
    Friend WithEvents _browserStatsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _notepadStatsRadio As System.Windows.Forms.RadioButton
    Friend WithEvents _fontListPanel As System.Windows.Forms.Panel
    Friend WithEvents _fontButtonPanel As System.Windows.Forms.Panel
    Friend WithEvents _extensionsHeaderPanel As System.Windows.Forms.Panel
    ''' <summary>
    ''' Which subitem a column displays depends on its index in the ListView's Columns collection,
    ''' not on the order of these declarations.
    ''' </summary>
    Friend WithEvents _fileNameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _pathColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _wordsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lineColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _statusColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _pagesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _charsColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _amountColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _charsSpacesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _dateColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _typeColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _attributesColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _ownerColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _countColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _rankColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _nameColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _extensionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _modifiedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _createdColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _accessedColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lengthColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _hashColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _noteColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _lineNumberColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _positionColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _fontColumn As System.Windows.Forms.ColumnHeader
    Friend WithEvents _sourceColumn As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' ShowDialog opens a modal colour picker, and the chosen value is then read from the Color
    ''' property.
    ''' </summary>
    Friend WithEvents _colourDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents _fontLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents _fontSizeLabel As System.Windows.Forms.Label
    Friend WithEvents _directoryLabel As System.Windows.Forms.Label
    Friend WithEvents _fontPanel2 As System.Windows.Forms.Panel
    Friend WithEvents _outputPanel As System.Windows.Forms.Panel
    Friend WithEvents _overwriteCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _sameFolderCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _targetFolderCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Tool strip labels and separators are items rather than controls, so they belong in a
    ''' ToolStrip's Items collection, not in a Controls collection.
    ''' </summary>
    Friend WithEvents _fontToolLabel As System.Windows.Forms.ToolStripLabel
    Friend WithEvents _firstSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _secondSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _maintainFormatCheck As System.Windows.Forms.CheckBox
    Friend WithEvents _typingErrorCheck As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Provides two panels, Panel1 and Panel2, separated by a splitter the user can drag.
    ''' </summary>
    Friend WithEvents _fontSplitter As System.Windows.Forms.SplitContainer
    Friend WithEvents _emailSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents _emailPanel As System.Windows.Forms.Panel
    Friend WithEvents _otpHintLabel As System.Windows.Forms.Label

End Class
