''' <summary>
''' Checks how AlteredColorTable derives its toolbar, menu, status and window colors from one base
''' color. The base can come from the constructor or from BaseColor set later. A Color.Empty base
''' makes the menu strip fall back to the ProfessionalColorTable default. SelectedColor mirrors
''' ButtonSelectedGradientMiddle until it is assigned.
''' </summary>
Public Class AlteredColorTableTests

    <Fact>
    Public Sub GradientsFollowTheBaseColorAfterItIsReplaced()
        Dim table As New AlteredColorTable(Color.FromArgb(217, 208, 162))
        Dim base = Color.FromArgb(173, 219, 221)
        ' The new base differs from the one given to New, so each assert below shows the property
        ' reads the current BaseColor.
        table.BaseColor = base

        Assert.Equal(base, table.MenuStripGradientBegin)
        Assert.Equal(base, table.StatusStripGradientBegin)
        Assert.Equal(ControlPaint.LightLight(base), table.MenuStripGradientEnd)
        Assert.Equal(ControlPaint.Light(base, 1.0F), table.ToolStripGradientBegin)
        Assert.Equal(base, table.ToolStripGradientMiddle)
        Assert.Equal(ControlPaint.Dark(base, 0.0F), table.ToolStripGradientEnd)
        ' ControlBackColor is derived from ToolStripGradientEnd, which is Dark(base, 0).
        Assert.Equal(ControlPaint.Light(table.ToolStripGradientEnd, 0.9F), table.ControlBackColor)
        Assert.Equal(ControlPaint.Light(table.ToolStripGradientBegin), table.WindowBackColor)
    End Sub

    <Fact>
    Public Sub EmptyBaseColorFallsBackToTheProfessionalMenuStripBegin()
        Dim table As New AlteredColorTable(Color.Empty)

        Assert.Equal(New ProfessionalColorTable().MenuStripGradientBegin, table.MenuStripGradientBegin)
    End Sub

    <Fact>
    Public Sub SelectedColorIsButtonSelectedGradientMiddleUntilSet()
        Dim table As New AlteredColorTable(Color.FromArgb(216, 198, 221))
        Assert.Equal(table.ButtonSelectedGradientMiddle, table.SelectedColor)

        table.SelectedColor = Color.Red

        Assert.Equal(Color.Red, table.SelectedColor)
    End Sub

End Class
