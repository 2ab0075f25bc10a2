''' <summary>
''' Supplies toolstrip, menu, status strip and panel colors that are all derived from one base color
''' given to the constructor. Gradient begin and middle colors return the base color itself, and end
''' colors are ControlPaint tints of it. The extra application colors fall back to system colors, or
''' to tints of the toolstrip gradient, while their backing field is Color.Empty. ColorManager
''' builds one of these per palette choice; for example, Gold passes 217, 208, 162.
''' </summary>
Public Class AlteredColorTable
    Inherits BaseApplicationColorTable

    ''' <summary>
    ''' Every gradient override reads this value on each call and none caches it, so setting
    ''' BaseColor changes all of them on their next read.
    ''' </summary>
    Private mBaseColor As Color
    ''' <summary>
    ''' Base color overrides all other colors except SelectedColor 
    ''' </summary>
    Public Property BaseColor() As Color
        Get
            Return mBaseColor
        End Get
        Set(ByVal value As Color)
            mBaseColor = value
        End Set
    End Property

    ''' <summary>
    ''' Use to set color for a selected ToolStripItem.  Used when a user hovers over a
    ''' ToolStripItem in a ToolStrip.  Default to ToolStripProfessionalRenderer.ButtonSelectedGradientMiddle
    ''' </summary>
    Private mSelectedColor As Color

    ''' <summary>
    ''' The color is stored as given. Only MenuStripGradientBegin treats an empty base specially.
    ''' </summary>
    Public Sub New(ByVal baseColor As Color)
        mBaseColor = baseColor
    End Sub
    ''' <summary>
    ''' Color.Empty in the backing field means no override, so the system control text color is
    ''' used.
    ''' </summary>
    Public Overrides ReadOnly Property ToolbarForeColor() As System.Drawing.Color
        Get
            If mToolbarForeColor = Color.Empty Then
                Return System.Drawing.SystemColors.ControlText
            Else
                Return mToolbarForeColor
            End If
        End Get
    End Property

    Public Property SelectedColor() As Color
        Get

            ' Without an explicit color, this falls back to the inherited
            ' ButtonSelectedGradientMiddle, which this class does not override.
            If mSelectedColor = Color.Empty Then
                Return ButtonSelectedGradientMiddle
            Else
                Return mSelectedColor
            End If
        End Get
        Set(ByVal value As Color)
            mSelectedColor = value
        End Set
    End Property
    Public Overrides ReadOnly Property ControlBackColor() As Color
        Get
            If mControlBackColor = Color.Empty Then
                ' This is derived from ToolStripGradientEnd, a darker shade of the base, lightened
                ' by 0.9 so it sits near the palest tint.
                Return ControlPaint.Light(ToolStripGradientEnd, 0.9F)
            Else
                Return mControlBackColor
            End If
        End Get
    End Property
    Private mToolbarForeColor As Color

    Private mControlBackColor As Color
    Private mWindowBackColor As Color
    Public Overrides ReadOnly Property WindowBackColor() As Color
        Get
            If mWindowBackColor = Color.Empty Then
                ' This lightens ToolStripGradientBegin, which is already the lightest tint of the
                ' base, so the window background tracks the base color.
                Return ControlPaint.Light(ToolStripGradientBegin)
            Else
                Return mWindowBackColor
            End If
        End Get
    End Property

    Private mControlText As Color
    Private mWindowText As Color

    Public Overrides ReadOnly Property ControlText() As Color
        Get
            If mControlText = Color.Empty Then
                Return SystemColors.ControlText
            Else
                Return mControlText
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property WindowText() As Color
        Get
            If mWindowText = Color.Empty Then
                Return SystemColors.WindowText
            Else
                Return mWindowText
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property MenuStripGradientBegin() As Color
        Get
            ' Only this begin color falls back to the professional default when the base is empty.
            ' The other begin colors return the base unconditionally.
            If mBaseColor = Color.Empty Then
                Return MyBase.MenuStripGradientBegin
            Else
                Return mBaseColor
            End If
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientBegin() As Color
        Get
            Return mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientBegin() As Color
        Get
            Return mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientBegin() As Color
        Get
            Return mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientBegin() As Color
        Get
            Return mBaseColor
        End Get
    End Property

    ''' <summary>
    ''' The end colors use LightLight, the palest tint. The exception is
    ''' ToolStripContentPanelGradientEnd, which uses the milder Light.
    ''' </summary>
    Public Overrides ReadOnly Property MenuStripGradientEnd() As Color
        Get
            Return System.Windows.Forms.ControlPaint.LightLight(mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property RaftingContainerGradientEnd() As Color
        Get
            Return System.Windows.Forms.ControlPaint.LightLight(mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property StatusStripGradientEnd() As Color
        Get
            Return System.Windows.Forms.ControlPaint.LightLight(mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripContentPanelGradientEnd() As Color
        Get
            Return System.Windows.Forms.ControlPaint.Light(mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripPanelGradientEnd() As Color
        Get
            Return System.Windows.Forms.ControlPaint.LightLight(mBaseColor)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientBegin() As Color
        Get
            ' A percentage of 1.0 gives the lightest tint, so toolstrips start pale, pass through
            ' the base in the middle and end darker.
            Return System.Windows.Forms.ControlPaint.Light(mBaseColor, 1.0F)
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientMiddle() As Color
        Get
            Return mBaseColor
        End Get
    End Property

    Public Overrides ReadOnly Property ToolStripGradientEnd() As Color
        Get
            ' ControlBackColor is built from this shade, so changing it shifts that color as well.
            Return System.Windows.Forms.ControlPaint.Dark(mBaseColor, 0.0F)
        End Get
    End Property
End Class
