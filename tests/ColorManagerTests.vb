''' <summary>
''' ColorManager holds one shared renderer, so every test that sets it stays in this class and
''' runs one at a time.
''' </summary>
Public Class ColorManagerTests

    <Fact>
    Public Sub ChoosingGoldInTheColorsMenuRepaintsTheMainForm()
        ' The form's constructor applies System and adds one Colors item per value except Unknown,
        ' so Gold is among the drop-down items.
        Using form As New Form1()
            Dim colorsMenu = CType(form.MainMenuStrip.Items(0), ToolStripMenuItem)
            ' PerformClick runs ColorItem_Click, which sets the renderer from the item's Tag and
            ' then calls ApplyColors.
            colorsMenu.DropDownItems.Cast(Of ToolStripItem)().Single(Function(item) item.Text = "Gold").PerformClick()

            Dim table = ColorManager.GetColorTable()
            Assert.Equal(AvailableColors.Gold, ColorManager.CurrentBaseColor)
            Assert.Same(ColorManager.GetRenderer(), form.MainMenuStrip.Renderer)
            Assert.Equal(table.ControlBackColor, form.BackColor)
            Assert.Equal(table.WindowBackColor, form.Controls.OfType(Of TextBox)().Single().BackColor)
        End Using
    End Sub

    <Theory>
    <InlineData(AvailableColors.Gold, 217, 208, 162)>
    <InlineData(AvailableColors.Green, 187, 225, 147)>
    <InlineData(AvailableColors.Blue, 220, 216, 255)>
    <InlineData(AvailableColors.Purple, 216, 198, 221)>
    <InlineData(AvailableColors.Aqua, 173, 219, 221)>
    Public Sub EachColorGetsATableDerivedFromItsBaseColor(selected As AvailableColors, red As Integer, green As Integer, blue As Integer)
        ColorManager.SetRenderer(selected)

        Dim table = Assert.IsType(Of AlteredColorTable)(ColorManager.GetRenderer().ColorTable)
        ' ToolStripGradientMiddle is the base color unchanged, so each row's RGB is that color's
        ' base. For example, Aqua expects 173, 219, 221, the base used in the AlteredColorTable
        ' test.
        Assert.Equal(Color.FromArgb(red, green, blue), table.ToolStripGradientMiddle)
    End Sub

    <Fact>
    Public Sub SystemGetsTheSystemColorTable()
        ColorManager.SetRenderer(AvailableColors.System)

        Dim table = Assert.IsType(Of ApplicationProfessionalColorTable)(ColorManager.GetRenderer().ColorTable)
        Assert.Equal(SystemColors.Control, table.ControlBackColor)
    End Sub

    <Fact>
    Public Sub UnknownKeepsThePreviousRenderer()
        ' Aqua sets a known renderer first, so Unknown can be shown to keep that same instance.
        ColorManager.SetRenderer(AvailableColors.Aqua)
        Dim previous = ColorManager.GetRenderer()

        ColorManager.SetRenderer(AvailableColors.Unknown)

        Assert.Same(previous, ColorManager.GetRenderer())
    End Sub

End Class
