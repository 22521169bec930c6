' Works as the first screen of an installer for an Excel-based tool. Button1 checks that a MyProj
' folder sits beside the executable and that Excel is registered, and only then enables Button3,
' which hides this form and shows Form2. Button4 uninstalls the tool by removing its desktop
' shortcut and install folder with the recursive DeleteDirectory. Form1_Load stops a second
' running copy by comparing process names.
Imports System.IO

Public Class Form1

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' If the bundled MyProj folder is missing, End terminates the whole application at once
        ' instead of just closing the form.
        If Directory.Exists(My.Application.Info.DirectoryPath & "\MyProj\") Then
            ' Excel is judged present only if the Excel.Application ProgID is registered, which is
            ' the sole condition for enabling Button3.
            If Type.GetTypeFromProgID("Excel.Application") IsNot Nothing Then
                MessageBox.Show("此电脑环境系统健全！" & vbCrLf & "请点击下面【软件安装】键！", "通知")
                Button3.Enabled = True
            Else
                MessageBox.Show("此电脑环境系统不全，需装备含有Excel的Office软件！", "警告")
                Me.Close()
            End If
        Else
            MessageBox.Show("此Installer所含的软件包不全，请重新下载！", "警告")
            End
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        End
    End Sub

    Public Shared Function PrevInstance() As Boolean
        Dim name As String = Diagnostics.Process.GetCurrentProcess.ProcessName
        ' The count includes the current process, so two running copies give 2 and make the result
        ' True.
        Dim count As Integer = Diagnostics.Process.GetProcessesByName(name).Length
        If count > 1 Then
            PrevInstance = True
        Else
            PrevInstance = False
        End If
    End Function

    Public Shared Sub DeleteDirectory(ByVal stDirPath As String)
        DeleteDirectory(New DirectoryInfo(stDirPath))
    End Sub

    ''' <summary>
    ''' Read-only flags are cleared from files before recursing depth-first into subfolders, so
    ''' Delete(True) can remove the remaining tree.
    ''' </summary>
    Public Shared Sub DeleteDirectory(ByVal hDirectoryInfo As DirectoryInfo)
        ' 获取目录中包含所有文件
        Dim fis() As FileInfo = hDirectoryInfo.GetFiles()
        Dim fi As FileInfo
        For Each fi In fis
            If (fi.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
                ' 去除只读属性
                fi.Attributes = FileAttributes.Normal
            End If
        Next

        ' 处理所有子目录
        Dim dis() As DirectoryInfo = hDirectoryInfo.GetDirectories()

        For Each di As DirectoryInfo In dis
            DeleteDirectory(di)
        Next

        ' 是否只读目录
        If (hDirectoryInfo.Attributes And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then
            ' 去除只读属性
            hDirectoryInfo.Attributes = FileAttributes.Directory
        End If
        ' 删除目录
        hDirectoryInfo.Delete(True)
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Form2.Show()
        ' The form is hidden rather than closed, so the application keeps running while Form2 is
        ' shown.
        Me.Visible = False
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If PrevInstance() Then
            MessageBox.Show("此系统已经启动！", "警告")
            Me.Close()
            End
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If File.Exists(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\Excel版本转换器.lnk") Then
            File.Delete(Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory) & "\Excel版本转换器.lnk")
        End If
        If Directory.Exists("C:\Program Files\telnerex\") Then
            DeleteDirectory("C:\Program Files\telnerex\")
            MessageBox.Show("软件卸装完毕，如果想要再装，" & vbCrLf & "请点击最上面的【环境测试】键！", "通知")
        Else
            MessageBox.Show("此电脑没安装我司的所属软件！", "通知")
        End If
    End Sub
End Class
