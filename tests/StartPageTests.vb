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
                Dim watch As New Timer With {.Interval = 100}
                AddHandler watch.Tick,
                    Sub()
                        For Each shown As Form In Application.OpenForms
                            If shown.Visible AndAlso Not seen.Contains(shown.Name) Then seen.Add(shown.Name)
                        Next
                        If MyProject.Forms.CTC_for_GRX.Visible AndAlso Not MyProject.Forms.Splash.Visible Then MyProject.Forms.CTC_for_GRX.Close()
                    End Sub
                watch.Start()
                Dim app As New MyApplication()
                app.Run(New String() {})
                watch.Dispose()
                Assert.Equal({"Splash", "CTC_for_GRX"}, seen)
            End Sub)
    End Sub
End Class
