''' <summary>
''' Checks that the main window is an MDI container and that a menu entry opens its form as a
''' maximized child of that window.
''' </summary>
Public Class MainTests
    <Fact>
    Public Sub StartOpensMainWindowAndMenuOpensChild()
        UI.Run(Sub()
                   Dim main = UI.Main()
                   Assert.True(main.IsMdiContainer)
                   Dim child = UI.Open("Excel → XML")
                   Assert.IsType(Of frmXMLtest)(child)
                   Assert.Same(main, child.MdiParent)
                   Assert.Equal(FormWindowState.Maximized, child.WindowState)
               End Sub)
    End Sub
End Class
