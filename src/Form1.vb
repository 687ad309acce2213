Imports System.IO
Imports System.Runtime.InteropServices
Public Class Form1

    'opens a file or program through the shell
    Private Declare Function ShellExecute Lib "Shell32.dll" Alias "ShellExecuteA" _
    (ByVal hwnd As Integer, _
    ByVal lpOperation As String, _
    ByVal lpFile As String, _
    ByVal lpParameters As String, _
    ByVal lpDirectory As String, _
    ByVal nShowCmd As Integer) As Integer

    'Sends keys to window 
    Private Declare Sub keybd_event Lib "user32" _
    (ByVal bVk As Byte, _
    ByVal bScan As Byte, _
    ByVal dwFlags As Integer, _
    ByVal dwExtraInfo As Integer)
    'VB.net constants for use with keybd_event
    Const VK_LWIN = &H5B
    ''' <summary>
    ''' Passing this flag to keybd_event produces a key release; passing 0 for dwFlags produces a
    ''' key press.
    ''' </summary>
    Const KEYEVENTF_KEYUP = &H2

    ''' <summary>
    ''' Set only between a mouse press and release on PictureBox1, so the form follows the cursor
    ''' only while the button is held.
    ''' </summary>
    Dim drag As Boolean
    ''' <summary>
    ''' Cursor offset from the form's left edge, captured on mouse down so the form keeps the same
    ''' grip point while dragged.
    ''' </summary>
    Dim mousex As Integer
    Dim mousey As Integer
    ''' <summary>
    ''' Receives the return value of the last Shell or ShellExecute call; only the Firefox handler
    ''' reads it afterwards.
    ''' </summary>
    Dim rc As Integer

    ''' <summary>
    ''' Filled by GetFolderPaths during Load; the Documents, Pictures and Music menu items open
    ''' these paths.
    ''' </summary>
    Public DocumentsPath, PicturesPath, MusicPath As String
    Private Sub Form1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown



    End Sub

    Private Sub Form1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove

    End Sub

    Private Sub Form1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp

    End Sub


    ''' <summary>
    ''' Form1_MouseDown, MouseMove and MouseUp have empty bodies, so dragging works only through
    ''' PictureBox1's handlers.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set form transparencykey from its backcolor
        Me.TransparencyKey = Me.BackColor
        'set picture background color from the forms backcolor
        PictureBox1.BackColor = Me.BackColor
        
        'assign right click menu
        Me.ContextMenuStrip = ContextMenuStrip1



        ' Runs at load so the folder paths are set before any menu item can use them.
        Call GetFolderPaths()

    End Sub

    Private Sub PictureBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox1.DoubleClick
        ' Desktop hides the form and minimizes all windows, then Show brings this form back alone
        ' on top of the cleared desktop.
        Desktop()
        Me.Show()
    End Sub

    Public Sub Desktop()
        On Error Resume Next
        Me.Hide()
        ' Presses Win and M, then releases them in reverse order, simulating the Win+M shortcut
        ' that minimizes all windows.
        keybd_event(VK_LWIN, 0, 0, 0)
        keybd_event(Asc("M"), 0, 0, 0)
        keybd_event(Asc("M"), 0, KEYEVENTF_KEYUP, 0)
        keybd_event(VK_LWIN, 0, KEYEVENTF_KEYUP, 0)
    End Sub
    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseDown
        'make item "draggable"

        drag = True
        ' For example, with the cursor at (500, 300) and the form at (450, 280), the stored
        ' offsets are 50 and 20.
        mousex = (Cursor.Position.X - Me.Left)
        mousey = (Cursor.Position.Y - Me.Top)

    End Sub
    Private Sub PictureBox1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseMove

        If (drag = True) Then
            ' Continuing the example, a cursor at (520, 310) moves the form to left 470 and top
            ' 290, keeping the grip point under the cursor.
            Me.Top = (Cursor.Position.Y - mousey)
            Me.Left = (Cursor.Position.X - mousex)
        End If

    End Sub

    Private Sub PictureBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseUp
        ' Clearing the flag stops later mouse moves without a pressed button from moving the form.
        drag = False
    End Sub


    Public Sub GetFolderPaths()
        'get folder paths for "my" folders
        DocumentsPath = System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        PicturesPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        MusicPath = System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)


    End Sub


#Region "Context Menu Subs"
    'context menu subs
    Private Sub ExitProgramToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitProgramToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ComputerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComputerToolStripMenuItem.Click
        Process.Start("::{20d04fe0-3aea-1069-a2d8-08002b30309d}")
    End Sub

    Private Sub ControlPanelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ControlPanelToolStripMenuItem.Click
        ' Shell returns the started process's ID, which overwrites rc.
        rc = Shell("control.exe", AppWinStyle.NormalFocus)
    End Sub

    Private Sub DocumentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentsToolStripMenuItem.Click
        Process.Start(DocumentsPath)
    End Sub

    Private Sub PicturesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicturesToolStripMenuItem.Click
        Process.Start(PicturesPath)
    End Sub

    Private Sub MusicToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MusicToolStripMenuItem.Click
        Process.Start(MusicPath)
    End Sub

    Private Sub InternetExplorerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InternetExplorerToolStripMenuItem.Click
        Process.Start("iexplore.exe")
    End Sub

    Private Sub MozillaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MozillaToolStripMenuItem.Click
        ' hwnd 0 gives the launch no owner window, and show command 1 opens the program's window
        ' normally.
        rc = ShellExecute(0, "", "firefox.exe", "", "", 1)
        ' ShellExecute signals failure with return codes up to 32; a larger code means it launched.
        If rc <= 32 Then
            MsgBox("Mozilla firefox is not installed.")
        End If

    End Sub

    Private Sub GoogleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GoogleToolStripMenuItem.Click
        Process.Start("http://www.google.com")
    End Sub

    Private Sub MyNotesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyNotesToolStripMenuItem.Click
        ' The relative name resolves against the current working directory; the file is created
        ' only when missing, so existing notes are kept.
        If (File.Exists("myNotes.rtf") = False) Then
            Dim myNotes As StreamWriter = File.CreateText("myNotes.rtf")
            myNotes.WriteLine("Any text you want!")
            myNotes.Flush()
            ' Closing the writer releases the file before write.exe is started to open it.
            myNotes.Close()
        End If
        ' The notes file is named relatively here as well, so the editor opens it from the same
        ' working directory.
        Shell("write.exe myNotes.rtf", AppWinStyle.NormalFocus)
    End Sub
#End Region

End Class
