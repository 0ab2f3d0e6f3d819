Namespace Global.Resources
    ''' <summary>
    ''' The program's toolbar and label images. These are plain placeholders: a coloured square each.
    ''' </summary>
    Public Class ImageResources
        ''' <summary>
        ''' Each auto-property is set once, when the class is first used, and then returns that same
        ''' Image every time, so all callers share one bitmap and none should dispose it.
        ''' </summary>
        Public Shared ReadOnly Property AddImage As Image = Placeholder(Color.SeaGreen)
        Public Shared ReadOnly Property ContinueImage As Image = Placeholder(Color.SteelBlue)
        Public Shared ReadOnly Property DeleteImage As Image = Placeholder(Color.Firebrick)
        Public Shared ReadOnly Property FilesImage As Image = Placeholder(Color.Goldenrod)
        Public Shared ReadOnly Property FolderImage As Image = Placeholder(Color.Orange)
        Public Shared ReadOnly Property HomeImage As Image = Placeholder(Color.RoyalBlue)
        Public Shared ReadOnly Property ModuleImage As Image = Placeholder(Color.MediumPurple)
        Public Shared ReadOnly Property NewImage As Image = Placeholder(Color.LimeGreen)
        Public Shared ReadOnly Property OpenImage As Image = Placeholder(Color.Peru)
        Public Shared ReadOnly Property OutputImage As Image = Placeholder(Color.Teal)
        Public Shared ReadOnly Property ReplaceImage As Image = Placeholder(Color.DarkOrange)
        Public Shared ReadOnly Property ReportImage As Image = Placeholder(Color.SlateGray)
        Public Shared ReadOnly Property TipImage As Image = Placeholder(Color.Gold)
        Public Shared ReadOnly Property ToolImage As Image = Placeholder(Color.IndianRed)

        ''' <summary>
        ''' Builds one 16 by 16 icon: a filled square centred on a transparent background.
        ''' </summary>
        Private Shared Function Placeholder(ByVal fill As Color) As Image
            Dim image As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(image), brush As New SolidBrush(fill)
                ' The square starts at 2 and spans 12 pixels, so the margin is 2 on every side: 2
                ' + 12 + 2 = 16.
                g.FillRectangle(brush, 2, 2, 12, 12)
            End Using
            ' Using disposes only the Graphics and the brush; the bitmap outlives them and is
            ' returned.
            Return image
        End Function
    End Class
End Namespace
