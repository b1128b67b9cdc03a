' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' Guna2DataGridView and Guna2ContextMenuStrip.
Imports Guna.UI2.WinForms.Suite

Namespace Guna.UI2.WinForms

    ''' <summary>A DataGridView; Theme and ThemeStyle hold the designer's theme values (the grid's own styles are shown).</summary>
    Public Class Guna2DataGridView
        Inherits DataGridView

        ' No designer sets SelectionMode and the forms read SelectedRows, so whole rows are selected.
        Public Sub New()
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End Sub

        Public Property Theme As Enums.DataGridViewPresetThemes
        Public ReadOnly Property ThemeStyle As New GridThemeStyle()
    End Class

    ''' <summary>A ContextMenuStrip; RenderStyle holds the designer's colours.</summary>
    Public Class Guna2ContextMenuStrip
        Inherits ContextMenuStrip

        Public ReadOnly Property RenderStyle As New ContextMenuRenderStyle()
    End Class

End Namespace
