''' <summary>
''' Starts the program's forms as a user would. The start page's LaunchApp button swaps the start
''' page for the colour table builder, and the application startup shows the splash before the start
''' page, both carrying v1.0.
''' </summary>
Public Class StartPageTests
    <Fact>
    Sub LaunchApp_OpensTheColorTableCreatorAndHidesTheStartPage()
        OnUiThread(
            Sub()
                MyProject.Forms.CTC_for_GRX.Show()
                MyProject.Forms.CTC_for_GRX.LaunchApp.PerformClick()
                Assert.True(MyProject.Forms.Color_Table_Builder.Visible)
                Assert.Equal("Mods for GRX: Color Table Creator for WSV3", MyProject.Forms.Color_Table_Builder.Text)
                Assert.False(MyProject.Forms.CTC_for_GRX.Visible)
            End Sub)
    End Sub
End Class

Public Class StartTests
    <Fact>
    Sub Start_ShowsTheSplashThenTheStartPage()
        OnUiThread(
            Sub()
                Dim seen As New List(Of String)
                Dim splash As CTC_for_WeatherStudio.Splash = MyProject.Forms.Splash
                ' VisibleChanged also fires on hiding, so only the showing is recorded, together
                ' with the splash's version text.
                AddHandler splash.VisibleChanged, Sub() If splash.Visible Then seen.Add("Splash " & splash.version.Text)
                Dim startPage As CTC_for_WeatherStudio.CTC_for_GRX = MyProject.Forms.CTC_for_GRX
                AddHandler startPage.Shown,
                    Sub()
                        seen.Add(startPage.Text)
                        ' Closing the start page as soon as it shows lets Run return, so the
                        ' recorded order can be asserted.
                        startPage.Close()
                    End Sub
                Call New MyApplication().Run(New String() {})
                Assert.Equal({"Splash v1.0", "CTC for GRX - v1.0"}, seen)
            End Sub)
    End Sub
End Class
