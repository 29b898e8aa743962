''' <summary>
''' Main menu form: one button opens the color table builder form, one checks for a newer release by
''' reading a remote versions XML file, and two open the user guide and support pages in the default
''' browser.
''' </summary>
Public Class CTC_for_GRX

    Private Sub LaunchApp_Click(sender As Object, e As EventArgs) Handles LaunchApp.Click
        Color_Table_Builder.Show()
    End Sub


    Private Sub CheckforUpdates_Click(sender As Object, e As EventArgs) Handles CheckforUpdates.Click

        'Read the latest version number from the versions file
        Dim status As String
        Try
            ' The reader streams the remote document node by node, and ignoring DTD processing
            ' keeps a doctype in the file from stopping the parse.
            Using oXml As New System.Xml.XmlTextReader("http://www.palette-tools.example/versions.xml")
                oXml.DtdProcessing = System.Xml.DtdProcessing.Ignore
                Do While oXml.Read()
                    Select Case oXml.NodeType
                        Case System.Xml.XmlNodeType.Element
                            ' Only elements named CTC count, and the last one read sets status, so
                            ' for example a caption of v1.0 against v1.1 reports an update.
                            If oXml.Name = "CTC" Then status = "CTC for GRX - v" & oXml.ReadInnerXml
                    End Select
                Loop
            End Using
            ' The form caption names the running version the same way: "CTC for GRX - v1.0".
            If Me.Text = status Then
                MsgBox("Version is up to date.")
            Else
                MsgBox(status & " is now available. More information and donwloads are available at: www.palette-tools.example/updates")
            End If
        Catch ex As Exception
            ' Any failure, such as no network or malformed XML, ends in this one message.
            MsgBox("ERROR: Unable to check for updates.")
        End Try


    End Sub

    Private Sub UserGuide_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UserGuide.Click
        Process.Start("http://www.palette-tools.example/user-guide.html")
    End Sub

    Private Sub GetSupport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GetSupport.Click
        Process.Start("http://www.palette-tools.example/support.html")
    End Sub
End Class
