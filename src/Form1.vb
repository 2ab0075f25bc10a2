Public Class Form1

    Public Sub New()
        InitializeComponent()

        ' One item per color that SetRenderer knows; Unknown would leave the renderer as it is.
        For Each value As AvailableColors In [Enum].GetValues(GetType(AvailableColors))
            If value <> AvailableColors.Unknown Then
                Dim item As New ToolStripMenuItem(value.ToString())
                item.Tag = value
                AddHandler item.Click, AddressOf ColorItem_Click
                ColorsToolStripMenuItem.DropDownItems.Add(item)
            End If
        Next

        ' GetColorTable needs a renderer, so set one before the first read.
        ColorManager.SetRenderer(AvailableColors.System)
        ApplyColors()
    End Sub

    Private Sub ColorItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        ColorManager.SetRenderer(CType(CType(sender, ToolStripItem).Tag, AvailableColors))
        ApplyColors()
    End Sub

    ''' <summary>
    ''' SetRenderer builds a new renderer each time, so every strip is given it again.
    ''' </summary>
    Private Sub ApplyColors()
        Dim table As BaseApplicationColorTable = ColorManager.GetColorTable()

        MenuStrip1.Renderer = ColorManager.GetRenderer()
        ToolStrip1.Renderer = ColorManager.GetRenderer()
        StatusStrip1.Renderer = ColorManager.GetRenderer()

        ToolStripButton1.ForeColor = table.ToolbarForeColor
        ToolStripStatusLabel1.Text = ColorManager.CurrentBaseColor.ToString()
        BackColor = table.ControlBackColor
        ForeColor = table.ControlText
        TextBox1.BackColor = table.WindowBackColor
        TextBox1.ForeColor = table.WindowText
    End Sub

End Class
