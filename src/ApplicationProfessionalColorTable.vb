''' <summary>
''' Lists selectable color schemes, with Unknown as the zero default, and supplies a color table
''' whose overridden text and background properties each return the current Windows system color for
''' that role instead of a fixed value.
''' </summary>
Public Enum AvailableColors
  Unknown = 0
  System = 1
  Gold = 2
  Green = 3
  Blue = 4
  Purple = 5
  Aqua = 6
End Enum
Public Class ApplicationProfessionalColorTable

  Inherits BaseApplicationColorTable
  Public Overrides ReadOnly Property ControlText() As System.Drawing.Color
    Get
      Return SystemColors.ControlText
    End Get
  End Property

  Public Overrides ReadOnly Property ControlBackColor() As System.Drawing.Color
    Get
      Return SystemColors.Control
    End Get
  End Property

  ''' <summary>
  ''' Toolbar text reads the same system color as ControlText, so the two always match.
  ''' </summary>
  Public Overrides ReadOnly Property ToolbarForeColor() As System.Drawing.Color
    Get
      Return SystemColors.ControlText
    End Get
  End Property

  Public Overrides ReadOnly Property WindowBackColor() As System.Drawing.Color
    Get
      Return SystemColors.Window
    End Get
  End Property

  Public Overrides ReadOnly Property WindowText() As System.Drawing.Color
    Get
      Return SystemColors.WindowText
    End Get
  End Property


End Class
