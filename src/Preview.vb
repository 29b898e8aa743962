''' <summary>
''' Writes the palette text shown in PalFile to a .wspal file the user picks, suggesting the builder
''' form's file name, while Cancel ends the whole program at once.
''' </summary>
Public Class Preview

    Private Sub Publish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Publish.Click

        ' Create SaveFileDialog
        Dim dlg As SaveFileDialog = New SaveFileDialog()
        ' Set file name and filter options.
        dlg.FileName = CTC_for_WeatherStudio.Color_Table_Builder.FileName.Text
        dlg.DefaultExt = "*.wspal"
        dlg.Filter = "WSV3 Color Palette |*.wspal"

        ' Process save file dialog box results 
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Passing False leaves out the byte order mark, so the file starts directly with the
            ' palette text.
            Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)

            Dim stream As New IO.StreamWriter(dlg.FileName, False, utf8WithoutBom)

            stream.Write(PalFile.Text)

            stream.Close()

        End If
    End Sub

    Private Sub Cancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel.Click
        End
    End Sub
End Class
