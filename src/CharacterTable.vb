''' <summary>
''' Holds two shared tables of string pairs read from the resource string table, and a comparer that
''' sorts ListView rows by one column. Both tables are built once, when the class is first used, and
''' any code in the program can read or change them; the dictionaries use the default ordinal,
''' case-sensitive comparer, so a key matches only exact text. Many values of TypingErrorMap
''' reappear as keys of UnicodeMap, including the one value built with Chr(&amp;H94), so a string
''' rewritten by the first table can be looked up again in the second. Chr turns codes above 127
''' through the current culture's ANSI code page, so the characters behind Chr(&amp;H93) and
''' Chr(&amp;H94) can differ between systems. ListViewItemComparer stands apart: it keeps a column
''' and a direction from its constructor and, for each pair of rows, compares their text as numbers,
''' then as dates, then as plain text.
''' </summary>
Public Class CharacterTable

    ''' <summary>
    ''' Shared and writable, so an entry added or removed anywhere changes every later lookup in the
    ''' program.
    ''' </summary>
    Public Shared TypingErrorMap As Dictionary(Of String, String) = New Dictionary(Of String, String)() From {
    {Resources.StringTable.GetString68, Resources.StringTable.GetString69},
    {Resources.StringTable.GetString70, Resources.StringTable.GetString71},
    {Resources.StringTable.GetString72, Resources.StringTable.GetString73},
    {Resources.StringTable.GetString74, Resources.StringTable.GetString75},
    {Resources.StringTable.GetString76, Resources.StringTable.GetString77},
    {Resources.StringTable.GetString78, Resources.StringTable.GetString79},
    {Resources.StringTable.GetString80, Resources.StringTable.GetString81},
    {Resources.StringTable.GetString82, Resources.StringTable.GetString83},
    {Resources.StringTable.GetString84, Resources.StringTable.GetString85},
    {Resources.StringTable.GetString86, Resources.StringTable.GetString87},
    {Resources.StringTable.GetString88, Resources.StringTable.GetString89},
    {Resources.StringTable.GetString90, Resources.StringTable.GetString91},
    {Resources.StringTable.GetString92, Resources.StringTable.GetString93},
    {Resources.StringTable.GetString94, Resources.StringTable.GetString95},
    {Resources.StringTable.GetString96, Resources.StringTable.GetString97},
    {Resources.StringTable.GetString98, Resources.StringTable.GetString99},
    {Resources.StringTable.GetString100, Resources.StringTable.GetString101},
    {Resources.StringTable.GetString102, Resources.StringTable.GetString103},
    {Resources.StringTable.GetString104, Resources.StringTable.GetString105},
    {Resources.StringTable.GetString106, Resources.StringTable.GetString107},
    {Resources.StringTable.GetString108, Resources.StringTable.GetString109},
    {Resources.StringTable.GetString110, Resources.StringTable.GetString111},
    {Resources.StringTable.GetString112, Resources.StringTable.GetString113},
    {Resources.StringTable.GetString114, Chr(&H94)}
}

    ''' <summary>
    ''' Keys are added one by one at type initialization, so a repeated key throws and the class
    ''' fails to load on first use; values may repeat, as several keys here share one target.
    ''' </summary>
    Public Shared UnicodeMap As Dictionary(Of String, String) = New Dictionary(Of String, String)() From {
    {Resources.StringTable.GetString115, Resources.StringTable.GetString116},
    {Resources.StringTable.GetString117, Resources.StringTable.GetString118},
    {Resources.StringTable.GetString119, Resources.StringTable.GetString120},
    {Chr(&H94) + Resources.StringTable.GetString121, Resources.StringTable.GetString122},
    {Chr(&H94), Resources.StringTable.GetString123},
    {Resources.StringTable.GetString124, Resources.StringTable.GetString125},
    {Resources.StringTable.GetString126, Resources.StringTable.GetString127},
    {Resources.StringTable.GetString128, Resources.StringTable.GetString129},
    {Resources.StringTable.GetString130, Resources.StringTable.GetString129},
    {Resources.StringTable.GetString131, Resources.StringTable.GetString132},
    {Resources.StringTable.GetString133, Resources.StringTable.GetString134},
    {Resources.StringTable.GetString135, Resources.StringTable.GetString136},
    {Resources.StringTable.GetString137, Resources.StringTable.GetString138},
    {Resources.StringTable.GetString139, Resources.StringTable.GetString140},
    {Resources.StringTable.GetString141, Resources.StringTable.GetString142},
    {Resources.StringTable.GetString143, Resources.StringTable.GetString144},
    {Resources.StringTable.GetString75, Resources.StringTable.GetString145},
    {Resources.StringTable.GetString77, Resources.StringTable.GetString146},
    {Resources.StringTable.GetString147, Resources.StringTable.GetString148},
    {Resources.StringTable.GetString149, Resources.StringTable.GetString150},
    {Resources.StringTable.GetString151, Resources.StringTable.GetString152},
    {Resources.StringTable.GetString121, Resources.StringTable.GetString153},
    {Resources.StringTable.GetString154, Resources.StringTable.GetString155},
    {Resources.StringTable.GetString156, Resources.StringTable.GetString157},
    {Resources.StringTable.GetString93, Resources.StringTable.GetString158},
    {Resources.StringTable.GetString159, Resources.StringTable.GetString160},
    {Resources.StringTable.GetString91, Resources.StringTable.GetString161},
    {Resources.StringTable.GetString71, Resources.StringTable.GetString162},
    {Resources.StringTable.GetString163, Resources.StringTable.GetString164},
    {Resources.StringTable.GetString165, Resources.StringTable.GetString166},
    {Resources.StringTable.GetString167, Resources.StringTable.GetString168},
    {Resources.StringTable.GetString169, Resources.StringTable.GetString170},
    {Resources.StringTable.GetString171, Resources.StringTable.GetString172},
    {Resources.StringTable.GetString173, Resources.StringTable.GetString174},
    {Resources.StringTable.GetString175, Resources.StringTable.GetString176},
    {Resources.StringTable.GetString97, Resources.StringTable.GetString177},
    {Resources.StringTable.GetString95, Resources.StringTable.GetString178},
    {Resources.StringTable.GetString179, Resources.StringTable.GetString180},
    {Resources.StringTable.GetString109, Resources.StringTable.GetString181},
    {Resources.StringTable.GetString182, Resources.StringTable.GetString183},
    {Resources.StringTable.GetString184, Resources.StringTable.GetString185},
    {Resources.StringTable.GetString186, Resources.StringTable.GetString187},
    {Resources.StringTable.GetString188, Resources.StringTable.GetString189},
    {Resources.StringTable.GetString190, Resources.StringTable.GetString191},
    {Resources.StringTable.GetString105, Resources.StringTable.GetString192},
    {Resources.StringTable.GetString193, Resources.StringTable.GetString194},
    {Resources.StringTable.GetString101, Resources.StringTable.GetString195},
    {Resources.StringTable.GetString111, Resources.StringTable.GetString196},
    {Resources.StringTable.GetString99, Resources.StringTable.GetString197},
    {Resources.StringTable.GetString198, Resources.StringTable.GetString199},
    {Resources.StringTable.GetString200, Resources.StringTable.GetString201},
    {Resources.StringTable.GetString103, Resources.StringTable.GetString202},
    {Resources.StringTable.GetString203, Resources.StringTable.GetString204},
    {Resources.StringTable.GetString107, Resources.StringTable.GetString205},
    {Resources.StringTable.GetString206, Resources.StringTable.GetString207},
    {Resources.StringTable.GetString208, Resources.StringTable.GetString209},
    {Resources.StringTable.GetString210, Resources.StringTable.GetString211},
    {Resources.StringTable.GetString212, Resources.StringTable.GetString213},
    {Resources.StringTable.GetString214, Resources.StringTable.GetString215},
    {Resources.StringTable.GetString216, Resources.StringTable.GetString217},
    {Resources.StringTable.GetString218, Resources.StringTable.GetString219},
    {Resources.StringTable.GetString220, Resources.StringTable.GetString221},
    {Resources.StringTable.GetString222, Resources.StringTable.GetString223},
    {Resources.StringTable.GetString224, Resources.StringTable.GetString225},
    {Resources.StringTable.GetString226, Resources.StringTable.GetString227},
    {Resources.StringTable.GetString228, Resources.StringTable.GetString207},
    {Resources.StringTable.GetString229, Resources.StringTable.GetString230},
    {Resources.StringTable.GetString231, Resources.StringTable.GetString132},
    {Resources.StringTable.GetString232, Resources.StringTable.GetString233},
    {Resources.StringTable.GetString234, Resources.StringTable.GetString235},
    {Resources.StringTable.GetString236, Resources.StringTable.GetString237},
    {Resources.StringTable.GetString238, Resources.StringTable.GetString239},
    {Resources.StringTable.GetString240, Resources.StringTable.GetString241},
    {Resources.StringTable.GetString242, Resources.StringTable.GetString243},
    {Resources.StringTable.GetString244, Resources.StringTable.GetString245},
    {Resources.StringTable.GetString246, Resources.StringTable.GetString247},
    {Resources.StringTable.GetString248, Resources.StringTable.GetString249},
    {Resources.StringTable.GetString250, Resources.StringTable.GetString251},
    {Resources.StringTable.GetString252, Resources.StringTable.GetString253},
    {Resources.StringTable.GetString254, Resources.StringTable.GetString255},
    {Resources.StringTable.GetString256, Resources.StringTable.GetString257},
    {Resources.StringTable.GetString258, Resources.StringTable.GetString259},
    {Resources.StringTable.GetString68, Resources.StringTable.GetString260},
    {Resources.StringTable.GetString261, Resources.StringTable.GetString260},
    {Resources.StringTable.GetString262, Resources.StringTable.GetString263},
    {Resources.StringTable.GetString264, Resources.StringTable.GetString265},
    {Resources.StringTable.GetString266, Resources.StringTable.GetString267},
    {Resources.StringTable.GetString268, Resources.StringTable.GetString148},
     {Resources.StringTable.GetString269, Resources.StringTable.GetString270},
    {Resources.StringTable.GetString271, Resources.StringTable.GetString271},
    {Resources.StringTable.GetString272, Resources.StringTable.GetString228},
    {Resources.StringTable.GetString273, Resources.StringTable.GetString274},
    {Resources.StringTable.GetString275, Resources.StringTable.GetString262},
    {Resources.StringTable.GetString276, Resources.StringTable.GetString277},
    {Resources.StringTable.GetString278, Resources.StringTable.GetString279},
    {Resources.StringTable.GetString280, Resources.StringTable.GetString281},
    {Resources.StringTable.GetString282, Resources.StringTable.GetString283},
    {Resources.StringTable.GetString284, Resources.StringTable.GetString188},
    {Resources.StringTable.GetString281, Resources.StringTable.GetString266},
    {Resources.StringTable.GetString285, Resources.StringTable.GetString286},
    {Resources.StringTable.GetString287, Resources.StringTable.GetString226},
    {Resources.StringTable.GetString288, Resources.StringTable.GetString289},
    {Resources.StringTable.GetString277, Resources.StringTable.GetString290},
    {Resources.StringTable.GetString291, Resources.StringTable.GetString292},
    {Resources.StringTable.GetString293, Resources.StringTable.GetString294},
    {Resources.StringTable.GetString295, Resources.StringTable.GetString198},
    {Resources.StringTable.GetString296, Resources.StringTable.GetString284},
    {Resources.StringTable.GetString297, Resources.StringTable.GetString269},
    {Resources.StringTable.GetString298, Resources.StringTable.GetString299},
    {Resources.StringTable.GetString300, Resources.StringTable.GetString301},
    {Resources.StringTable.GetString302, Resources.StringTable.GetString301},
    {Resources.StringTable.GetString303, Resources.StringTable.GetString304},
    {Resources.StringTable.GetString305, Resources.StringTable.GetString306},
    {Resources.StringTable.GetString307, Resources.StringTable.GetString308},
    {Resources.StringTable.GetString309, Resources.StringTable.GetString310},
    {Resources.StringTable.GetString311, Resources.StringTable.GetString312},
    {Resources.StringTable.GetString313, Resources.StringTable.GetString314},
    {Resources.StringTable.GetString315, Resources.StringTable.GetString316},
    {Resources.StringTable.GetString317, Resources.StringTable.GetString316},
    {Resources.StringTable.GetString318, Resources.StringTable.GetString319},
    {Resources.StringTable.GetString320, Resources.StringTable.GetString321},
    {Resources.StringTable.GetString322, Resources.StringTable.GetString323},
    {Resources.StringTable.GetString324, Resources.StringTable.GetString325},
    {Resources.StringTable.GetString283, Resources.StringTable.GetString225},
    {Resources.StringTable.GetString279, Resources.StringTable.GetString225},
    {Resources.StringTable.GetString326, Resources.StringTable.GetString327},
    {Resources.StringTable.GetString328, Resources.StringTable.GetString329},
     {Resources.StringTable.GetString330, Resources.StringTable.GetString331},
    {Resources.StringTable.GetString332, Resources.StringTable.GetString333},
    {Resources.StringTable.GetString334, Resources.StringTable.GetString335},
    {Resources.StringTable.GetString336, Resources.StringTable.GetString337},
    {Resources.StringTable.GetString338, Resources.StringTable.GetString339},
     {Resources.StringTable.GetString340, Resources.StringTable.GetString341},
    {Resources.StringTable.GetString342, Resources.StringTable.GetString343},
    {Resources.StringTable.GetString344, Resources.StringTable.GetString127},
    {Resources.StringTable.GetString345, Resources.StringTable.GetString127},
    {Resources.StringTable.GetString346, Resources.StringTable.GetString306},
    {Resources.StringTable.GetString347, Resources.StringTable.GetString348},
    {Resources.StringTable.GetString349, Resources.StringTable.GetString319},
     {Resources.StringTable.GetString350, Resources.StringTable.GetString351},
     {Resources.StringTable.GetString352, Resources.StringTable.GetString353},
     {Resources.StringTable.GetString354, Resources.StringTable.GetString355},
     {Resources.StringTable.GetString356, Resources.StringTable.GetString357},
    {Resources.StringTable.GetString358, Resources.StringTable.GetString359},
    {Resources.StringTable.GetString360, Resources.StringTable.GetString361},
    {Resources.StringTable.GetString362, Resources.StringTable.GetString312},
     {Resources.StringTable.GetString363, Chr(&H93)},
    {Resources.StringTable.GetString364, Chr(&H94)},
    {Resources.StringTable.GetString365, Resources.StringTable.GetString34}
    }

End Class

''' <summary>
''' Orders ListView rows by the text of one subitem, as numbers, dates or plain text.
''' </summary>
Class ListViewItemComparer
    Implements IComparer
    ''' <summary>
    ''' Only the constructor assigns this, so one comparer instance always sorts the same column,
    ''' and sorting by another column means creating a new comparer.
    ''' </summary>
    Private column As Integer
    ''' <summary>
    ''' Also set only in the constructor, so reversing a sort needs a new comparer built with the
    ''' other SortOrder.
    ''' </summary>
    Private order As SortOrder
    ''' <summary>
    ''' columnIndex counts from 0, where subitem 0 is the row's own text, and must not be negative.
    ''' </summary>
    Public Sub New(ByVal columnIndex As Integer, ByVal sortOrder As SortOrder)
        ' Stored without any check, so an out-of-range index shows up only when Compare runs: a
        ' column past the last subitem falls back to fixed text there, and a negative one throws
        ' there.
        column = columnIndex
        ' Compare tests only whether this equals Ascending, so the value is read on every call but
        ' never changes between calls.
        order = sortOrder
    End Sub
    ''' <summary>
    ''' Returns a negative number, zero or a positive number as x sorts before, with or after y.
    ''' Each call reads both rows' text afresh and converts it again, so the cost of a sort grows
    ''' with the number of pairs it compares. For example, in ascending order, texts 3 and 12 both
    ''' pass IsNumeric, CDbl gives 3 and 12, and CompareTo returns a negative value, so the row with
    ''' 3 comes first.
    ''' </summary>
    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim itemX As ListViewItem
        Dim itemY As ListViewItem
        ' With Option Strict off this converts implicitly: an argument that is not a ListViewItem
        ' throws InvalidCastException, and Nothing fails at the SubItems access below.
        itemX = x
        ' Both arguments are converted before any text is read, so a y that is not a ListViewItem
        ' throws even when x is valid.
        itemY = y
        ' From here on only these two strings are used; the rows themselves are not read again, so
        ' every test below works on text alone.
        Dim textX As String
        Dim textY As String
        ' Rows with fewer subitems than the sort column compare as this fixed text instead of
        ' throwing; a negative column still passes this test and fails on the index below.
        If Not (itemX.SubItems.Count > column) Then
            ' Two rows that both lack the column get this same text, so every branch below returns
            ' 0 for them and they stay tied. A short row set against a row that has the column is
            ' placed wherever this text falls in the numeric, date or text test.
            textX = Resources.StringTable.GetString34()
        Else
            ' Reads the displayed text, so the sort sees the column as shown. A value formatted
            ' for display must still pass IsNumeric or IsDate to be sorted by value rather than as
            ' text.
            textX = itemX.SubItems(column).Text
        End If
        ' Same fallback as for the first row, tested separately, so each row is judged against its
        ' own subitem count.
        If Not (itemY.SubItems.Count > column) Then
            textY = Resources.StringTable.GetString34()
        Else
            ' Both texts are now set, whichever way each was obtained, so the direction test below
            ' never sees an unset string.
            textY = itemY.SubItems(column).Text
        End If
        ' Each direction repeats the same three tests in the same order: numeric, then date, then
        ' text. A change to one branch must be mirrored in the other to keep descending the exact
        ' reverse of ascending.
        If order = SortOrder.Ascending Then
            ' Each pair is judged on its own: if either side is not numeric, the pair falls
            ' through to the date and then the text tests.
            If IsNumeric(textX) And IsNumeric(textY) Then
                ' Comparing as numbers puts "9" before "10", where String.Compare would put "10"
                ' first.
                Return CDbl(textX).CompareTo(CDbl(textY))
            ElseIf IsDate(textX) And IsDate(textY) Then
                ' IsDate and Date.Parse both follow the current culture, so the date order depends
                ' on the system's date format.
                Return Date.Parse(textX).CompareTo(Date.Parse(textY))
            Else
                ' Culture-sensitive and case-sensitive comparison.
                Return String.Compare(textX, textY)
            End If
        Else
            ' Any order other than Ascending, SortOrder.None included, sorts descending.
            If IsNumeric(textX) And IsNumeric(textY) Then
                ' Descending swaps the arguments rather than negating the result, so equal values
                ' still return 0.
                Return CDbl(textY).CompareTo(CDbl(textX))
            ElseIf IsDate(textX) And IsDate(textY) Then
                ' Each date is parsed twice per call, once by IsDate and again here. Swapping the
                ' operands reverses the order as for numbers, so two equal dates still return 0.
                Return Date.Parse(textY).CompareTo(Date.Parse(textX))
            Else
                ' Swapped operands reverse text order: for texts abc and xyz, String.Compare(xyz,
                ' abc) is positive, so xyz sorts first, and equal texts still give 0.
                Return String.Compare(textY, textX)
            End If
        End If
    End Function
End Class
