''' <summary>
''' Builds a form whose only control is an AeroListView filling the whole client area.
''' </summary>
Public Class Main
    Inherits Form

    Sub New()
        MyBase.New()
        Controls.Add(New AeroListView With {.Dock = DockStyle.Fill})
    End Sub

End Class
