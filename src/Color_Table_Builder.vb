''' <summary>
''' Builds colour table lines from one or two sets of colour controls plus a value, collects them in
''' ListBox1, and writes them with a palette name into Preview's PalFile box. Either colour can be
''' sampled from the screen: a cursor button starts a timer whose ticks capture the desktop and copy
''' the pixel under the pointer into that set's R, G and B controls. Each cursor button's caption
''' doubles as its on/off state, and MakeScreenShot resets both captions and timers on failure.
''' Lines are published in list order.
''' </summary>
Public Class Color_Table_Builder
    ''' <summary>
    ''' Working buffers for Add_Click, rebuilt on every click and not read elsewhere.
    ''' </summary>
    Dim RGBA_String As String
    Dim RGBA2_String As String
    Private Sub RGBA_ValueChanged(sender As Object, e As EventArgs) Handles R.ValueChanged, G.ValueChanged, B.ValueChanged, A.ValueChanged
        ' The three-argument FromArgb gives alpha 255, so A triggers a refresh but never changes
        ' the preview; any channel outside 0 to 255 throws.
        RGBA_preview.BackColor = Color.FromArgb(R.Value, G.Value, B.Value)
    End Sub
    Private Sub RGBA2_ValueChanged(sender As Object, e As EventArgs) Handles R2.ValueChanged, G2.ValueChanged, B2.ValueChanged, A2.ValueChanged
        RGBA2_preview.BackColor = Color.FromArgb(R2.Value, G2.Value, B2.Value)
    End Sub

    Private Sub Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Add.Click
        'generate lines
        RGBA_String = R.Value & "," & G.Value & "," & B.Value & "," & A.Value
        RGBA2_String = R2.Value & "," & G2.Value & "," & B2.Value & "," & A2.Value
        ' Unchecked gives "R,G,B,A|value", e.g. "255,255,255,255|0"; checked gives
        ' "R,G,B,A;R2,G2,B2,A2|value|". Numbers are formatted with the current culture.
        If Smoothing.Checked = False Then
            ' Example: R=255, G=128, B=0, A=255 and Value 10 give "255,128,0,255|10".
            ListBox1.Items.Add(RGBA_String & "|" & Value.Value)
        Else
            ListBox1.Items.Add(RGBA_String & ";" & RGBA2_String & "|" & Value.Value & "|")

        End If

    End Sub

    Private Sub Color_Table_Builder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.TopMost = False
        CTC_for_GRX.Hide()
    End Sub

    Private Sub Publish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Publish.Click

        If FileName.Text.Length > 0 Then
            Try
                ' Assigning Text wipes any earlier output, so each publish rebuilds the file: the
                ' name first, then one line per list entry in order.
                Preview.PalFile.Text = FileName.Text & vbCrLf 'add palette name
                Dim i As Integer
                For i = 0 To ListBox1.Items.Count - 1
                    ' Items are Objects; & converts each to its string form before appending.
                    Preview.PalFile.AppendText(ListBox1.Items(i) & vbCrLf) 'add color table values
                Next
                Preview.Show()
            Catch ex As Exception
                MsgBox("An error has occurred while generating the palate file", MsgBoxStyle.Critical)
            End Try
        Else
            MsgBox("Required values are missing. Unable to generate palate file", MsgBoxStyle.Critical)
        End If
    End Sub


    Private Sub RGBA_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA_Cursor.Click
        ' The caption is the only record of whether sampling runs, so these strings must match the
        ' ones set in MakeScreenShot's error path.
        If RGBA_Cursor.Text = "Get from Cursor" Then 'Check whether starting or stopping
            RGBA_timer.Start()
            RGBA_Cursor.Text = "Press Space Bar"
        Else
            RGBA_timer.Stop()
            RGBA_Cursor.Text = "Get from Cursor"
        End If

    End Sub

    Private Sub RGBA2_Cursor_Click(sender As Object, e As EventArgs) Handles RGBA2_Cursor.Click
        If RGBA2_Cursor.Text = "Get from Cursor" Then 'Check whether starting or stopping
            RGBA2_timer.Start()
            RGBA2_Cursor.Text = "Press Space Bar"
        Else
            RGBA2_timer.Stop()
            RGBA2_Cursor.Text = "Get from Cursor"
        End If
    End Sub
    Function MakeScreenShot() As Bitmap
        Try
            ' The whole desktop is captured, every monitor included; the tick handlers shift the
            ' cursor position by the desktop's top-left corner.
            Dim bounds As Rectangle = SystemInformation.VirtualScreen
            ' Sized to the whole virtual desktop; the caller disposes it after reading one pixel.
            Dim bmp As Bitmap = New Bitmap(bounds.Width, bounds.Height)

            Using g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(bounds.Location, Point.Empty, bounds.Size)
            End Using
            Return bmp
        Catch ex As Exception
            ' Sampling stops, so the message shows once; this returns Nothing, so the tick handler
            ' fails and resets the colour to black.
            RGBA_timer.Stop()
            RGBA2_timer.Stop()
            RGBA_Cursor.Text = "Get from Cursor"
            RGBA2_Cursor.Text = "Get from Cursor"
            MsgBox("Error capturing color. Please try again.")
        End Try
    End Function

    Private Sub RGBA_timer_Tick(sender As Object, e As EventArgs) Handles RGBA_timer.Tick
        Try
            Dim CurrentBitmap As Drawing.Bitmap = MakeScreenShot()
            Dim CurrentPixel As Color
            ' Bitmap pixel (0,0) is the desktop's top-left corner. Example: with a monitor left of
            ' the primary, VirtualScreen starts at (-1920,0), so a cursor at (-100,50) reads
            ' bitmap pixel (1820,50).
            Dim CursorPosition As Point = Windows.Forms.Cursor.Position - New Size(SystemInformation.VirtualScreen.Location)
            CurrentPixel = CurrentBitmap.GetPixel(CursorPosition.X, CursorPosition.Y)
            CurrentBitmap.Dispose()

            ' Only red, green and blue are taken from the screen; A keeps whatever the user set.
            R.Value = CurrentPixel.R
            G.Value = CurrentPixel.G
            B.Value = CurrentPixel.B
        Catch ex As Exception
            R.Value = 0
            G.Value = 0
            B.Value = 0
        End Try
    End Sub
    ''' <summary>
    ''' Same sampling as RGBA_timer_Tick, feeding the second colour set.
    ''' </summary>
    Private Sub RGBA2_timer_Tick(sender As Object, e As EventArgs) Handles RGBA2_timer.Tick
        Try
            Dim CurrentBitmap As Drawing.Bitmap = MakeScreenShot()
            Dim CurrentPixel As Color
            Dim CursorPosition As Point = Windows.Forms.Cursor.Position - New Size(SystemInformation.VirtualScreen.Location)
            CurrentPixel = CurrentBitmap.GetPixel(CursorPosition.X, CursorPosition.Y)
            CurrentBitmap.Dispose()

            R2.Value = CurrentPixel.R
            G2.Value = CurrentPixel.G
            B2.Value = CurrentPixel.B
        Catch ex As Exception
            R2.Value = 0
            G2.Value = 0
            B2.Value = 0
        End Try
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        End
    End Sub

    Private Sub Remove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Remove.Click
        ' SelectedIndex is -1 when nothing is selected, which this test catches.
        If ListBox1.SelectedIndex >= 0 Then
            ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
        Else
            MsgBox("Error: Please select a line first.")
        End If

    End Sub

    Private Sub Smoothing_CheckedChanged(sender As Object, e As EventArgs) Handles Smoothing.CheckedChanged
        If Smoothing.Checked Then
            ' The second colour is only written in smoothing mode, so its controls are enabled
            ' just then.
            RGBA2.Enabled = True
        Else
            RGBA2.Enabled = False
        End If
    End Sub
End Class
