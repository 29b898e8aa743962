''' <summary>
''' Drives the colour table builder, the preview and their buttons through the forms' default
''' instances on a UI thread, setting spinners and clicking as a user would, then checks the list
''' lines, the message texts, the preview text and the written file. Each table line is one colour
''' "R,G,B,A|value", or, with Smoothing checked, two colours joined by ";" and ending in a trailing
''' "|". Message boxes and the save dialog are answered by handlers registered before the click that
''' opens them, because the click returns only after they close. The cursor test moves the real
''' mouse and needs a second monitor.
''' </summary>
Public Class ColorTableCreatorTests
    ''' <summary>
    ''' Reads the builder's list as plain text; each item is one table line exactly as Add wrote it.
    ''' </summary>
    Shared Function Lines(builder As CTC_for_WeatherStudio.Color_Table_Builder) As String()
        Return builder.ListBox1.Items.Cast(Of String)().ToArray()
    End Function

    <Fact>
    Sub AddLine_GivesTheOneColourLineOrWithGradientTheTwoColourLine()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.Show()
                ' A is set too, so the trace covers all four channels: 1,2,3,4 with value 12.5
                ' gives "1,2,3,4|12.5", and after Smoothing is checked the same click adds
                ' ";5,6,7,8" and a closing bar.
                builder.R.Value = 1 : builder.G.Value = 2 : builder.B.Value = 3 : builder.A.Value = 4
                builder.R2.Value = 5 : builder.G2.Value = 6 : builder.B2.Value = 7 : builder.A2.Value = 8
                builder.Value.Value = 12.5D
                builder.Add.PerformClick()
                builder.Smoothing.Checked = True
                builder.Add.PerformClick()
                Assert.Equal({"1,2,3,4|12.5", "1,2,3,4;5,6,7,8|12.5|"}, Lines(builder))
            End Sub)
    End Sub

    <Fact>
    Sub RemoveLine_RemovesTheSelectedLineAmongEqualOnesOrAsksForOne()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.Show()
                ' Indexes 0 and 2 hold the same text, so removal is checked with the selection on
                ' the later duplicate.
                builder.ListBox1.Items.AddRange({"0,0,0,255|1", "9,9,9,255|2", "0,0,0,255|1"})
                ' With nothing selected the click only shows the message; the count check proves
                ' no line was dropped.
                Assert.Equal("Error: Please select a line first.", MessageOf(builder.Remove))
                Assert.Equal(3, builder.ListBox1.Items.Count)
                builder.ListBox1.SelectedIndex = 2
                builder.Remove.PerformClick()
                Assert.Equal({"0,0,0,255|1", "9,9,9,255|2"}, Lines(builder))
            End Sub)
    End Sub

    <Fact>
    Sub Next_PutsTheNameAndTheLinesIntoPreviewOrAsksForTheName()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.Show()
                builder.ListBox1.Items.AddRange({"0,0,0,255|1", "9,9,9,255;1,1,1,255|2|"})
                ' FileName is still empty here, so Publish refuses and the preview stays hidden.
                Assert.Equal("Required values are missing. Unable to generate palate file", MessageOf(builder.Publish))
                Assert.False(MyProject.Forms.Preview.Visible)
                builder.FileName.Text = "Storm"
                builder.Publish.PerformClick()
                Assert.True(MyProject.Forms.Preview.Visible)
                ' The table is the name followed by each list line in order, each ending in CRLF.
                Dim table As String = "Storm" & vbCrLf & "0,0,0,255|1" & vbCrLf & "9,9,9,255;1,1,1,255|2|" & vbCrLf
                Assert.Equal(table, MyProject.Forms.Preview.PalFile.Text)
                ' A second click must give the same text, so Publish replaces the preview text
                ' rather than appending to it.
                builder.Publish.PerformClick()
                Assert.Equal(table, MyProject.Forms.Preview.PalFile.Text)
            End Sub)
    End Sub

    <Fact>
    Sub Finish_WritesThePreviewAsUtf8WithoutMarkOverTheChosenFile()
        Dim file As String = IO.Path.GetTempFileName() & ".wspal"
        ' Filling the target with 500 characters first means a shorter write that left old bytes
        ' behind would fail the byte comparison.
        IO.File.WriteAllText(file, New String("x"c, 500))
        Dim offered As String = Nothing
        OnUiThread(
            Sub()
                MyProject.Forms.Color_Table_Builder.FileName.Text = "Störm"
                Dim preview As CTC_for_WeatherStudio.Preview = MyProject.Forms.Preview
                preview.Show()
                preview.PalFile.Text = "Störm" & vbCrLf & "0,0,0,255|1" & vbCrLf
                ' Registered before the click because the save dialog is modal; the name box is
                ' found by the suggested name, which comes from the builder's FileName.
                WhenShown("DialogForm",
                    Sub(dialog)
                        Dim name As Control = dialog.Controls.OfType(Of ComboBox)().First(Function(box) box.Text = "Störm")
                        offered = name.Text
                        name.Text = file
                        ' The file already exists, so a Yes answer is armed for the message box
                        ' that Save shows.
                        WhenShown("MessageBoxForm", Sub(box) box.DialogResult = DialogResult.Yes)
                        dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save").PerformClick()
                    End Sub)
                preview.Publish.PerformClick()
            End Sub)
        Assert.Equal("Störm", offered)
        ' UTF8Encoding(False) writes no byte order mark, so "ö" takes two bytes and nothing comes
        ' before "Störm".
        Assert.Equal(New Text.UTF8Encoding(False).GetBytes("Störm" & vbCrLf & "0,0,0,255|1" & vbCrLf), IO.File.ReadAllBytes(file))
    End Sub

    <Fact>
    Sub Spinners_ColourTheirPreviews()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.Show()
                builder.R.Value = 10 : builder.G.Value = 20 : builder.B.Value = 30
                builder.R2.Value = 40 : builder.G2.Value = 50 : builder.B2.Value = 60
                ' FromArgb with three values is opaque; the A spinners are left untouched here.
                Assert.Equal(Color.FromArgb(10, 20, 30), builder.RGBA_preview.BackColor)
                Assert.Equal(Color.FromArgb(40, 50, 60), builder.RGBA2_preview.BackColor)
            End Sub)
    End Sub

    <Fact>
    Sub CheckForGradient_EnablesAndDisablesRgba2()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.Show()
                builder.Smoothing.Checked = True
                Assert.True(builder.RGBA2.Enabled)
                builder.Smoothing.Checked = False
                Assert.False(builder.RGBA2.Enabled)
            End Sub)
    End Sub

    <Fact>
    Sub GetFromCursor_CopiesThePixelUnderTheCursorOnEitherMonitorEachTickUntilClickedAgain()
        OnUiThread(
            Sub()
                Dim builder As CTC_for_WeatherStudio.Color_Table_Builder = MyProject.Forms.Color_Table_Builder
                builder.BackColor = Color.FromArgb(10, 20, 30)
                builder.Show()
                ' Smoothing is checked first because RGBA2 is enabled only while it is checked.
                builder.Smoothing.Checked = True
                ' Five pixels below ListBox1 the cursor rests on the form itself, so the sampled
                ' pixel is the form's BackColor.
                Dim pointAtTheForm As Action = Sub() Cursor.Position = builder.PointToScreen(New Point(builder.ListBox1.Left + 5, builder.ListBox1.Bottom + 5))
                pointAtTheForm()
                builder.RGBA_Cursor.PerformClick()
                builder.RGBA2_Cursor.PerformClick()
                Assert.Equal("Press Space Bar", builder.RGBA_Cursor.Text)
                Assert.Equal("Press Space Bar", builder.RGBA2_Cursor.Text)
                ' Wait pumps messages so the sampling timers tick; both colour sets must then read
                ' 10,20,30.
                Wait(2500)
                Assert.Equal({10D, 20D, 30D, 10D, 20D, 30D}, {builder.R.Value, builder.G.Value, builder.B.Value, builder.R2.Value, builder.G2.Value, builder.B2.Value})
                builder.RGBA_Cursor.PerformClick()
                builder.RGBA2_Cursor.PerformClick()
                ' The second clicks stopped sampling, so changing BackColor to 90,90,90 must leave
                ' the spinners at 10,20,30.
                builder.BackColor = Color.FromArgb(90, 90, 90)
                Wait(2500)
                Assert.Equal("Get from Cursor", builder.RGBA_Cursor.Text)
                Assert.Equal({10D, 20D, 30D, 10D, 20D, 30D}, {builder.R.Value, builder.G.Value, builder.B.Value, builder.R2.Value, builder.G2.Value, builder.B2.Value})
                ' AllScreens(1) needs at least two monitors; the form moves onto the second one,
                ' and Wait(200) lets it repaint there before the cursor follows.
                builder.Location = Screen.AllScreens(1).Bounds.Location + New Size(20, 20)
                Wait(200)
                pointAtTheForm()
                builder.RGBA_Cursor.PerformClick()
                Wait(2500)
                Assert.Equal({90D, 90D, 90D}, {builder.R.Value, builder.G.Value, builder.B.Value})
            End Sub)
    End Sub
End Class
