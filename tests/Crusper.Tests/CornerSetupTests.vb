Public Class CornerSetupTests

    <Fact>
    Public Sub FirstRunStoresTheFourCornersThenShowsTheMainWindow()
        SetUp()
        Settings.First = True
        Settings.TLeft = Point.Empty : Settings.TRight = Point.Empty : Settings.BLeft = Point.Empty : Settings.BRight = Point.Empty
        Settings.Save()
        Dim hiddenWhileSetUp As Boolean, askedFirst As String = Nothing, mainShown As Boolean, setupOpen As Boolean = True
        Run(Iterator Function()
                Do While Window("Important Information!") Is Nothing
                    Yield 100
                Loop
                Dim setup = Forms.Form2
                askedFirst = setup.Label1.Text
                Window("Important Information!").Close()
                Yield 300
                hiddenWhileSetUp = setup.Visible AndAlso Not Forms.Form1.Visible
                For Each corner In {TopLeft, TopRight, BottomLeft, BottomRight}
                    Cursor.Position = corner
                    Yield 100
                    setup.OK_Button.PerformClick()
                    Yield 100
                Next
                mainShown = Forms.Form1.Visible
                setupOpen = Application.OpenForms.OfType(Of Crusper.Form2).Any()
                Forms.Form1.Close()
            End Function)
        Assert.Contains("top left", askedFirst)
        Assert.True(hiddenWhileSetUp)
        Assert.True(mainShown)
        Assert.False(setupOpen)
        Settings.Reload()
        Assert.False(Settings.First)
        Assert.Equal({TopLeft, TopRight, BottomLeft, BottomRight}, {Settings.TLeft, Settings.TRight, Settings.BLeft, Settings.BRight})
    End Sub

End Class
