''' <summary>
''' Manage colors used in an application
''' </summary>
''' <remarks>Change method SetRenderer for specific colors</remarks>
Public Class ColorManager

    ' Renderer will be used by menu strip, toolstrip, tab control
    Private Shared renderer As ToolStripProfessionalRenderer

    Private Shared mCurrentBaseColor As AvailableColors
    ''' <summary>
    ''' Used to change colors between colors
    ''' </summary>
    Public Shared Function GetRenderer() As ToolStripProfessionalRenderer
        Return renderer
    End Function
    ''' <summary>
    ''' Call SetRenderer first, because until then renderer is Nothing and reading ColorTable
    ''' throws. This returns Nothing when the active table does not derive from
    ''' BaseApplicationColorTable.
    ''' </summary>
    Public Shared Function GetColorTable() As BaseApplicationColorTable
        Return TryCast(renderer.ColorTable, BaseApplicationColorTable)
    End Function
    Public Shared ReadOnly Property CurrentBaseColor() As AvailableColors
        Get
            Return mCurrentBaseColor
        End Get
    End Property
    ''' <summary>
    ''' Selects one of available colors for specific form (System is a profession color figure out by OS)
    ''' </summary>
    Public Shared Sub SetRenderer(ByVal selectedColor As AvailableColors)

        mCurrentBaseColor = selectedColor

        Dim newColorTable As ProfessionalColorTable = Nothing

        Select Case selectedColor
            Case AvailableColors.Gold
                newColorTable = New AlteredColorTable(Color.FromArgb(217, 208, 162))
            Case AvailableColors.Blue
                newColorTable = New AlteredColorTable(Color.FromArgb(220, 216, 255))
            Case AvailableColors.Green
                newColorTable = New AlteredColorTable(Color.FromArgb(187, 225, 147))
            Case AvailableColors.Aqua
                newColorTable = New AlteredColorTable(Color.FromArgb(173, 219, 221))
            Case AvailableColors.Purple
                newColorTable = New AlteredColorTable(Color.FromArgb(216, 198, 221))
            Case AvailableColors.System

                ' Code that would use the Operating System dependent coloring
                newColorTable = New ApplicationProfessionalColorTable()
        End Select

        ' A value not listed in the Select leaves newColorTable as Nothing, so the previous
        ' renderer stays in place.
        If newColorTable IsNot Nothing Then
            ' Each call builds a new renderer. Strips that were given the old one keep it
            ' until they are assigned the new one.
            renderer = New ToolStripProfessionalRenderer(newColorTable)
        End If

    End Sub

End Class
