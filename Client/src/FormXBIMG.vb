''' <summary>
''' Shows the image file named by the form's Tag, taken from a data\image\&lt;year&gt; folder under
''' the parent of the working directory, and lets the user replace it. Load reads and displays that
''' file. Picking a file previews it, stores its path in SimpleButton1.Tag and sets
''' PictureBoxXBIMG.Tag to "changed". Saving copies that path over the stored image only while that
''' flag is set, then clears it.
''' </summary>
Public Class FormXBIMG

    Private Sub FormXBIMG_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Dim CurrentPath As String = System.IO.Directory.GetCurrentDirectory
            Dim filePath As String
            ' Cuts the working directory after its last separator, so "C:\app\bin" gives "C:\app\"
            ' with the separator kept; with no separator InStrRev returns 0 and the result is
            ' empty.
            filePath = CurrentPath.Substring(0, InStrRev(CurrentPath, IO.Path.DirectorySeparatorChar))

            Dim FileName As String

            FileName = filePath & "\data\image\" & GetConfigYear() & "\" & Me.Tag

            ' Backslashes become the platform separator so the same path string also works outside
            ' Windows.
            PictureBoxXBIMG.Image = New Bitmap(FileName.Replace("\"c, IO.Path.DirectorySeparatorChar))
            System.IO.Directory.SetCurrentDirectory(CurrentPath)

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub SimpleButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButtonClose.Click
        ' The bitmap keeps its source file open, so it is disposed before the form closes.
        If Not PictureBoxXBIMG.Image Is Nothing Then
            PictureBoxXBIMG.Image.Dispose()
        End If
        Me.Close()
    End Sub

    Private Sub SimpleButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton1.Click
        Try

            Dim CurrentPath As String = System.IO.Directory.GetCurrentDirectory


            OpenFileDialog1.ShowDialog()
            With OpenFileDialog1
                ' An empty name means no file was chosen, so the shown image stays.
                If .FileName = "" Then
                    Exit Sub

                End If
                ' The old bitmap is released first so its file is unlocked before the new one
                ' loads.
                If Not PictureBoxXBIMG.Image Is Nothing Then
                    PictureBoxXBIMG.Image.Dispose()
                End If
                PictureBoxXBIMG.Image = Nothing

                ' These two tags carry the pending choice to the save handler, which checks the
                ' flag and copies the stored path.
                PictureBoxXBIMG.Tag = "changed"
                SimpleButton1.Tag = OpenFileDialog1.FileName
                ' The file dialog can change the working directory, and the path code here depends
                ' on it, so it is restored.
                System.IO.Directory.SetCurrentDirectory(CurrentPath)
                PictureBoxXBIMG.Image = New Bitmap(OpenFileDialog1.FileName)


            End With
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        Try
            ' Saving is refused until a file has been picked since the last save.
            If PictureBoxXBIMG.Tag <> "changed" Then
                MsgBox("请选择要替换的小班图！", MsgBoxStyle.Information, "提示")
                Exit Sub
            End If
            Dim CurrentPath As String = System.IO.Directory.GetCurrentDirectory
            Dim filePath As String
            filePath = CurrentPath.Substring(0, InStrRev(CurrentPath, IO.Path.DirectorySeparatorChar))

            Dim NewFileName As String = SimpleButton1.Tag

            ' Ensures the year folder exists; nothing happens if it already does.
            System.IO.Directory.CreateDirectory(filePath & "\data\image\" & GetConfigYear())


            ' The picked file is stored under the full name held in Me.Tag, extension included.
            Dim DestFileName As String = filePath & "\data\image\" & GetConfigYear() & "\" & Me.Tag
            ' Overwrite is allowed, so any existing stored image is replaced.
            System.IO.File.Copy(NewFileName, DestFileName, True)

            System.IO.Directory.SetCurrentDirectory(CurrentPath)


            MsgBox("小班图保存成功！", MsgBoxStyle.Information, "提示")

            PictureBoxXBIMG.Tag = ""

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try

    End Sub
End Class
