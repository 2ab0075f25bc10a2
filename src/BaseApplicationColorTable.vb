''' <summary>
''' Declares the extra foreground and background colors that each application color table must
''' supply on top of the inherited professional toolstrip colors.
''' </summary>
Public MustInherit Class BaseApplicationColorTable
    Inherits ProfessionalColorTable

    Public MustOverride ReadOnly Property ToolbarForeColor() As Color
    Public MustOverride ReadOnly Property ControlBackColor() As Color
    Public MustOverride ReadOnly Property WindowBackColor() As Color
    Public MustOverride ReadOnly Property ControlText() As Color
    Public MustOverride ReadOnly Property WindowText() As Color

End Class
