''' <summary>
''' Checks that starting the main window loads the settings file's categories into its combo box,
''' and that closing it turns host optimization off and events back on.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub MainWindowLoadsTheCategoriesOfTheSettingsFile()
        Dim f = StartMain()
        Try
            Assert.Equal(7, f.cmbCustomCat.Items.Count)
            Assert.Equal("Ref 1", f.cmbCustomCat.Items(0))
            Assert.Equal(0, f.Width Mod 404)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ClosingHandsTheHostBackWithOptimizationOffAndEventsOn()
        Dim f = StartMain()
        ' Set the opposite states first, so the asserts can pass only if closing the window resets
        ' them.
        CorelApp.Optimization = True
        CorelApp.EventsEnabled = False
        f.Close()
        Assert.False(CorelApp.Optimization)
        Assert.True(CorelApp.EventsEnabled)
    End Sub

End Class
