''' <summary>
''' Installs the package folder beside the executable over any earlier install in a fixed Program
''' Files folder, then adds its desktop shortcut; the other button quits.
''' </summary>
Public Class Form2

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim stSource As String = My.Application.Info.DirectoryPath & "\MyProj\"
        ' 删除以前的安装
        If IO.Directory.Exists("C:\Program Files\telnerex\") Then
            ' Removed first so stale files go; CopyDirectory without overwrite throws on existing
            ' files.
            Form1.DeleteDirectory("C:\Program Files\telnerex\")
        End If
        My.Computer.FileSystem.CopyDirectory(stSource, "C:\Program Files\telnerex\")
        IO.File.Copy(IO.Path.Combine(stSource, "Excel版本转换器.lnk"), Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\Excel版本转换器.lnk", True)
        MessageBox.Show("软件安装完毕！", "通知")
    End Sub

    ''' <summary>
    ''' End stops the whole program, not only this form.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub
End Class
