Imports System.IO
Imports System.Reflection

' Each test drives the real frmMain, made by its own constructor, through its events.
Public Class frmMainTests
    Implements IDisposable

    ''' <summary>
    ''' Lowercase hex digest the tests expect for every file written with "hello" &amp; vbLf; a.txt
    ''' and copy.txt share it, so comparing them must report a match.
    ''' </summary>
    Private Const HelloMD5 As String = "b1946ac92492d2347c6235b4d2611184"
    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random folder, which is
    ''' created in New and deleted in Dispose.
    ''' </summary>
    Private ReadOnly m_Dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ' Raises the form's DragDrop event with dropped paths, as Windows Forms does.
    Private Class DropTarget
        Inherits frmMain
        ''' <summary>
        ''' OnDragDrop is protected, so this subclass exists to call it; the DataObject carries the
        ''' paths in FileDrop format, and the coordinates and key state of zero play no part.
        ''' </summary>
        Public Sub Drop(ByVal ParamArray paths As String())
            OnDragDrop(New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy))
        End Sub
    End Class

    Public Sub New()
        Directory.CreateDirectory(m_Dir)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The recursive delete also removes the files and the symbolic link that the tests left
        ' behind.
        Directory.Delete(m_Dir, True)
    End Sub

    ''' <summary>
    ''' Returns the full path so that the result can be passed straight to Drop.
    ''' </summary>
    Private Function WriteFile(ByVal name As String, ByVal text As String) As String
        Dim filePath As String = Path.Combine(m_Dir, name)
        File.WriteAllText(filePath, text)
        Return filePath
    End Function

    <Fact>
    Public Sub StartsWithMenusAndHashesTheCommandLineFile()
        ' Index 1 needs the test run to start with an argument naming a readable file, which
        ' frmMain is expected to hash at startup; with no argument this line throws.
        Dim arg As String = Environment.GetCommandLineArgs(1)
        Dim expected As String
        Using md5 As System.Security.Cryptography.MD5 = System.Security.Cryptography.MD5.Create()
            ' Builds the lowercase hex form the label shows, e.g. bytes B1 94 become "B1-94", then
            ' "B194", then "b194".
            expected = BitConverter.ToString(md5.ComputeHash(File.ReadAllBytes(arg))).Replace("-", "").ToLower()
        End Using
        Using form As New frmMain
            form.Show()
            Using plain As New Form
                ' A new plain Form has the default icon, so this proves frmMain sets its own.
                Assert.NotSame(plain.Icon, form.Icon)
            End Using
            Assert.Same(form.MainMenu, form.Menu)
            Assert.Equal({form.mnuFile, form.mnuHelp}, form.Menu.MenuItems.Cast(Of MenuItem)())
            ' In label text "&&" displays as a single ampersand.
            Assert.Equal("MD5ハッシュ計算対象ファイルを画面にドラッグ&&ドロップしてください", form.lblTitle.Text)
            Assert.True(form.lblFile1DirLbl.Visible)
            Assert.Equal(Path.GetDirectoryName(arg), form.lblFile1Dir.Text)
            Assert.Equal("MD5(" & Path.GetFileName(arg) & ") = " & expected, form.lblFile1Result.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DropHashesOnlyTheFirstFile()
        Using form As New DropTarget
            ' Only a.txt should be hashed; b.txt in the same drop is ignored.
            form.Drop(WriteFile("a.txt", "hello" & vbLf), WriteFile("b.txt", "other"))
            Assert.Equal(m_Dir, form.lblFile1Dir.Text)
            Assert.Equal("MD5(a.txt) = " & HelloMD5, form.lblFile1Result.Text)
        End Using
    End Sub

    <Fact>
    Public Sub NextFileMovesTheResultDownAndComparesTheHashes()
        Using form As New DropTarget
            ' Visible reads True only when the parent form is shown too.
            form.Show()
            form.Drop(WriteFile("a.txt", "hello" & vbLf))
            ' The second drop pushes the first result into the File2 slot and compares the two
            ' hashes.
            form.Drop(WriteFile("copy.txt", "hello" & vbLf))
            Assert.True(form.lblFile2DirLbl.Visible)
            Assert.Equal("MD5(a.txt) = " & HelloMD5, form.lblFile2Result.Text)
            Assert.Equal("MD5(copy.txt) = " & HelloMD5, form.lblFile1Result.Text)
            Assert.Equal("一致しました", form.lblCompResult.Text)
            Assert.Equal(Color.Blue, form.lblCompResult.ForeColor)

            ' copy.txt moves down to File2 and a.txt drops out, so the new pair is copy.txt
            ' against b.txt.
            form.Drop(WriteFile("b.txt", "other"))
            Assert.Equal("MD5(copy.txt) = " & HelloMD5, form.lblFile2Result.Text)
            Assert.Equal("一致しません", form.lblCompResult.Text)
            Assert.Equal(Color.Red, form.lblCompResult.ForeColor)
            Assert.True(form.lblCompResult.Font.Bold)
        End Using
    End Sub

    <Fact>
    Public Sub UnreadableFileShowsTheExceptionMessage()
        Dim link As String = Path.Combine(m_Dir, "dangling")
        ' Uses the Unix ln tool to make a link to a file that does not exist; the entry is listed,
        ' but opening it fails.
        Process.Start("ln", "-s """ & Path.Combine(m_Dir, "missing") & """ """ & link & """").WaitForExit()
        ' The test takes the message from a real open attempt, so it does not depend on the exact
        ' wording.
        Dim expected As Exception = Record.Exception(Sub() File.OpenRead(link))
        Assert.NotNull(expected)
        Using form As New DropTarget
            form.Drop(WriteFile("a.txt", "hello" & vbLf))
            form.Drop(link)
            Assert.Equal(expected.Message, form.lblCompResult.Text)
            Assert.Equal(Color.Red, form.lblCompResult.ForeColor)
            Assert.True(form.lblCompResult.Font.Bold)

            ' The failed file is not compared with the next one, nor is the file before it.
            form.Drop(WriteFile("copy.txt", "hello" & vbLf))
            Assert.Equal("", form.lblCompResult.Text)
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickCopiesTheResultLine()
        ' OnDoubleClick is protected on Control, so reflection calls it on each label.
        Dim onDoubleClick As MethodInfo = GetType(Control).GetMethod("OnDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic)
        Using form As New DropTarget
            form.Drop(WriteFile("a.txt", "hello" & vbLf))
            form.Drop(WriteFile("b.txt", "other"))
            onDoubleClick.Invoke(form.lblFile2Result, {EventArgs.Empty})
            Assert.Equal("MD5(a.txt) = " & HelloMD5, Clipboard.GetText())
            onDoubleClick.Invoke(form.lblFile1Result, {EventArgs.Empty})
            Assert.Equal(form.lblFile1Result.Text, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub ResizeKeepsTheHeightAndWidensTheGroups()
        Using form As New DropTarget
            ' The form holds its own height whatever is asked for: 124 with no results, and 165
            ' once two results are shown, while the width follows the request.
            form.Height = 300
            Assert.Equal(124, form.Height)
            form.Drop(WriteFile("a.txt", "hello" & vbLf))
            form.Drop(WriteFile("b.txt", "other"))
            form.Size = New Size(700, 300)
            Assert.Equal(165, form.Height)
            Assert.Equal(700, form.grpLblGroup.Width)
            Assert.Equal(700, form.grpFile1Group.Width)
            Assert.Equal(700, form.grpFile2Group.Width)
        End Using
    End Sub

End Class
