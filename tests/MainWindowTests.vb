<Collection("UI")>
Public Class MainWindowTests

    <Fact>
    Public Sub StartLoadsTheMainFormAndMakesTheBackupFolder()
        Ui.Run(Sub()
                   Dim main = Ui.Forms.Main_Frm
                   main.Show()
                   Ui.Pump(1500)
                   Assert.True(main.IsMdiContainer)
                   Assert.True(Directory.Exists(Path.Combine(Ui.AppDir, "backup")))
                   Assert.Empty(Ui.Shown)
               End Sub)
    End Sub
End Class
