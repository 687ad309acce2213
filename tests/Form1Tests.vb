Imports System.Drawing
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' Each test shows a new Form1 with a temporary working folder whose recording programs,
' named as the Windows programs that the menu starts, come first on PATH.
Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own random folder under the temp path, so one test's "started"
    ''' log never feeds another test.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    ''' <summary>
    ''' PATH and the working directory are process-wide, so both are saved here and restored in
    ''' Dispose.
    ''' </summary>
    Private ReadOnly oldPath As String = Environment.GetEnvironmentVariable("PATH")
    Private ReadOnly oldFolder As String = Environment.CurrentDirectory
    Private ReadOnly form As New RedApple.Form1()

    Public Sub New()
        Directory.CreateDirectory(folder)
        For Each name In {"control.exe", "iexplore.exe", "write.exe"}
            ' Each fake program is a shell script that appends its own name and arguments to
            ' "started". With no arguments, $* is empty, so the logged line ends in a space, as in
            ' "control.exe ".
            File.WriteAllText(Path.Combine(folder, name), "#!/bin/sh" & vbLf & "echo ""$(basename ""$0"") $*"" >> """ & folder & "/started""" & vbLf)
        Next
        ' The working directory is set first because chmod is given bare file names. The form also
        ' writes myNotes.rtf relative to this folder.
        Environment.CurrentDirectory = folder
        Process.Start("chmod", "+x control.exe iexplore.exe write.exe").WaitForExit()
        ' The folder is prepended to PATH, so these scripts are found before any real programs
        ' with the same names.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & oldPath)
        form.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The form is disposed before the folder is deleted and the environment is restored.
        form.Dispose()
        Environment.CurrentDirectory = oldFolder
        Environment.SetEnvironmentVariable("PATH", oldPath)
        Directory.Delete(folder, True)
    End Sub

    Private Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        ' Reflection invokes Control's protected OnXxx method, so the form's handlers run as if
        ' the event had really fired, without any real input.
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Started polls up to 100 times at 100 ms intervals until the log has at least count lines,
    ''' because the launched scripts run asynchronously.
    ''' </summary>
    Private Function Started(count As Integer) As String()
        Dim log = Path.Combine(folder, "started")
        For i = 1 To 100
            If File.Exists(log) AndAlso File.ReadAllLines(log).Length >= count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return File.ReadAllLines(log)
    End Function

    <Fact>
    Public Sub StartPreparesFormMenuAndFolders()
        Assert.Equal(form.BackColor, form.TransparencyKey)
        Assert.Equal(form.BackColor, form.PictureBox1.BackColor)
        Assert.NotNull(form.PictureBox1.Image)
        Assert.Same(form.ContextMenuStrip1, form.ContextMenuStrip)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), form.DocumentsPath)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyPictures), form.PicturesPath)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), form.MusicPath)
    End Sub

    <Fact>
    Public Sub DragFollowsCursorUntilMouseUp()
        Dim start = form.Location
        Dim args As New MouseEventArgs(MouseButtons.Left, 1, 30, 40, 0)
        ' The cursor moves from start+(30,40) to start+(50,70). The form is expected to move by
        ' that difference, (20,30).
        Cursor.Position = start + New Size(30, 40)
        Raise(form.PictureBox1, "OnMouseDown", args)
        Cursor.Position = start + New Size(50, 70)
        Raise(form.PictureBox1, "OnMouseMove", args)
        Assert.Equal(start + New Size(20, 30), form.Location)
        Raise(form.PictureBox1, "OnMouseUp", args)
        ' After mouse up, further cursor moves must leave the location unchanged.
        Cursor.Position = start + New Size(90, 90)
        Raise(form.PictureBox1, "OnMouseMove", args)
        Assert.Equal(start + New Size(20, 30), form.Location)
    End Sub

    <Fact>
    Public Sub DoubleClickShowsFormAgain()
        Raise(form.PictureBox1, "OnDoubleClick", EventArgs.Empty)
        Assert.True(form.Visible)
    End Sub

    <Fact>
    Public Sub MenuStartsProgramsByName()
        form.ControlPanelToolStripMenuItem.PerformClick()
        form.InternetExplorerToolStripMenuItem.PerformClick()
        form.MyNotesToolStripMenuItem.PerformClick()
        Dim lines = Started(3)
        ' The three programs run concurrently and append in an unpredictable order, so the lines
        ' are sorted before comparing.
        Array.Sort(lines)
        Assert.Equal({"control.exe ", "iexplore.exe ", "write.exe myNotes.rtf"}, lines)
    End Sub

    <Fact>
    Public Sub MyNotesCreatesFileOnceAndKeepsIt()
        form.MyNotesToolStripMenuItem.PerformClick()
        Assert.Equal("Any text you want!", File.ReadAllLines(Path.Combine(folder, "myNotes.rtf"))(0))
        File.WriteAllText("myNotes.rtf", "my own note")
        form.MyNotesToolStripMenuItem.PerformClick()
        ' Waiting for both launches ensures the second click has finished before the file is
        ' checked for being kept.
        Started(2)
        Assert.Equal("my own note", File.ReadAllText("myNotes.rtf"))
    End Sub

    <Fact>
    Public Sub ExitProgramClosesForm()
        form.ExitProgramToolStripMenuItem.PerformClick()
        Assert.True(form.IsDisposed)
    End Sub
End Class
