Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports NUnit.Framework

' File Enumerator run as its users run it: Sub Main opens Window1, and the user's steps run once
' the window is up. Every run must end the program when Window1 closes.
<TestFixture>
Public Class ProgramTests
    ''' <summary>
    ''' The empty temporary folder that each test works in; NewProcess creates it and RemoveFolder
    ''' deletes it, along with anything the program renamed inside it.
    ''' </summary>
    Private folder As String

    <SetUp>
    Public Sub NewProcess()
        ' A run starts as a new process would: no form entered yet, no exit under way, and a
        ' working folder of its own.
        RunProj.f = Nothing
        ' Replaces the shared project so that no setting made by an earlier test carries into this
        ' one.
        proj = New RunProj
        ' A random name gives every test a new, empty folder, which the file counts in the later
        ' tests rely on.
        folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' Relative paths in the tests, such as "notes.txt" or "Explorerpedia/Icons", resolve
        ' inside this folder.
        Environment.CurrentDirectory = folder
    End Sub

    <TearDown>
    Public Sub RemoveFolder()
        ' Leaves the folder first, because Windows will not delete a folder that is a process's
        ' current directory.
        Environment.CurrentDirectory = IO.Path.GetTempPath()
        ' True deletes recursively, so renamed files and subfolders go too.
        Directory.Delete(folder, True)
    End Sub

    ''' <summary>Runs Sub Main; once Window1 is up, runs the steps, then closes Window1 where they
    ''' left it open. Fails where the program has not ended ten seconds later.</summary>
    Private Shared Sub RunProgram(steps As Action)
        ' Holds an exception thrown by the steps so that it can be rethrown once Main has
        ' returned.
        Dim failure As Exception = Nothing
        ' A Windows Forms timer ticks on the UI thread through the message loop; 10000 ms is the
        ' ten-second limit.
        Dim watchdog As New Timer With {.Interval = 10000}
        ' On timeout the timer stops itself and ends the message loop, so Main returns instead of
        ' hanging; Enabled is then False and marks the timeout.
        AddHandler watchdog.Tick, Sub()
                                      watchdog.Stop()
                                      Application.ExitThread()
                                  End Sub
        ' Declared before it is assigned so that the lambda can refer to itself when it
        ' unsubscribes.
        Dim onIdle As EventHandler = Nothing
        onIdle = Sub()
                     ' Idle fires each time the message queue empties; removing the handler on the
                     ' first call runs the steps only once.
                     RemoveHandler Application.Idle, onIdle
                     ' The catch ensures that Window1 is still closed and the program can end even
                     ' when an assertion fails.
                     Try
                         steps()
                     Catch ex As Exception
                         failure = ex
                     End Try
                     ' The steps may already have closed Window1, as CancelClosesWindow1 does, so
                     ' Close is called only on a form that is still alive.
                     If Not Window10Window10.IsDisposed Then Window10Window10.Close()
                 End Sub
        AddHandler Application.Idle, onIdle
        watchdog.Start()
        ' Main blocks in the message loop until the program ends or the watchdog ends the loop.
        Main()
        ' Still enabled means the watchdog never fired, so the program ended on its own within ten
        ' seconds.
        Dim ended As Boolean = watchdog.Enabled
        watchdog.Dispose()
        ' Checked before the timeout, so a failure in the steps is reported with its original
        ' stack trace.
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Assert.IsTrue(ended, "the program did not end when Window1 closed")
    End Sub

    ''' <summary>Types the text key by key: each key goes through the box's KeyPress, and where
    ''' no handler discards it, into the box, as a TextBox does.</summary>
    Private Shared Sub Type(box As TextBox, text As String)
        ' OnKeyPress is protected, so reflection is needed to raise KeyPress as a real keystroke
        ' would.
        Dim onKeyPress As MethodInfo = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        For Each key As Char In text
            Dim e As New KeyPressEventArgs(key)
            onKeyPress.Invoke(box, {e})
            ' SelectedText inserts at the caret and replaces any selection, just as typing does.
            If Not e.Handled Then box.SelectedText = key
        Next
    End Sub

    ''' <summary>Mono gives a single-line text box the height of its font, whatever is asked.</summary>
    Private Shared Sub AssertPlaced(c As Control, text As String, visible As Boolean, x As Integer, y As Integer, width As Integer, height As Integer)
        Assert.AreEqual(text, c.Text, c.Name)
        Assert.AreEqual(visible, c.Visible, c.Name)
        ' For a TextBox the control's own height is compared with itself, so only x, y and width
        ' are checked.
        Assert.AreEqual(New Rectangle(x, y, width, If(TypeOf c Is TextBox, c.Height, height)), c.Bounds, c.Name)
    End Sub

    <Test>
    Public Sub StartOpensWindow1WithItsControlsAndClosingItEndsTheProgram()
        RunProgram(Sub()
                       Assert.AreEqual("File Enumerator", Window10Window10.Text)
                       Assert.AreEqual(New Size(503, 91), Window10Window10.ClientSize)
                       AssertPlaced(Window10Label10, "Path:", True, 4, 4, 51, 23)
                       AssertPlaced(Window10Text10, "", True, 60, 4, 355, 23)
                       AssertPlaced(Window10Button30, "Browse...", True, 416, 4, 79, 27)
                       AssertPlaced(Window10Label20, "Number which to start:", True, 4, 32, 131, 23)
                       AssertPlaced(Window10Text20, "", True, 140, 32, 355, 23)
                       AssertPlaced(Window10Button10, "Start", True, 104, 60, 131, 27)
                       AssertPlaced(Window10Button20, "Cancel", True, 236, 60, 131, 27)
                       AssertPlaced(Window10Progress_bar10, "", False, 4, 60, 435, 23)
                       AssertPlaced(Window10Label30, "0%", False, 448, 60, 43, 23)
                       ' No icon file exists in the fresh folder, so Props.Icon stays "Nothing".
                       Assert.AreEqual("Nothing", Window10Window10.Props.Icon)
                   End Sub)
    End Sub

    <Test>
    Public Sub Window1TakesTheIconWhereItsFileExists()
        Directory.CreateDirectory("Explorerpedia/Icons")
        Using icon As FileStream = File.Create("Explorerpedia/Icons/enumerate.ico")
            ' Writes a real icon so that Window1 can load it from the relative path.
            SystemIcons.Application.Save(icon)
        End Using
        RunProgram(Sub()
                       ' Props.Icon keeps the backslash form even where the system separator is
                       ' "/".
                       Assert.AreEqual("Explorerpedia\Icons\enumerate.ico", Window10Window10.Props.Icon)
                       Assert.AreEqual(SystemIcons.Application.Size, Window10Window10.Icon.Size)
                   End Sub)
    End Sub

    <Test>
    Public Sub KeysTypedIntoText1GetThrough()
        RunProgram(Sub()
                       ' Mixes a slash, a space and a digit to check that none of them is
                       ' discarded.
                       Type(Window10Text10, "a/b 1")
                       Assert.AreEqual("a/b 1", Window10Text10.Text)
                   End Sub)
    End Sub

    <Test>
    Public Sub ForbidCloseKeepsWindow1Open()
        RunProgram(Sub()
                       ' Lower-case "yes" checks that ForbidClose is read without regard to letter
                       ' case.
                       Window10Window10.Props.ForbidClose = "yes"
                       Window10Window10.Close()
                       Assert.IsTrue(Window10Window10.Visible)
                       ' Reset so that RunProgram's final Close can end the program rather than
                       ' waiting for the watchdog.
                       Window10Window10.Props.ForbidClose = "No"
                   End Sub)
    End Sub

    <Test>
    Public Sub AWindowThatIsNotTheMainFormOnlyHides()
        RunProgram(Sub()
                       ' A window that is not the main form is expected to hide on Close but not
                       ' be disposed, so it can be shown again.
                       _Useful_objects0_Useful_objects0.Show()
                       _Useful_objects0_Useful_objects0.Close()
                       Assert.IsFalse(_Useful_objects0_Useful_objects0.Visible)
                       Assert.IsFalse(_Useful_objects0_Useful_objects0.IsDisposed)
                       Assert.IsTrue(Window10Window10.Visible)
                   End Sub)
    End Sub

    <Test>
    Public Sub StartNumbersTheFilesWithTheirCompanions()
        Dim originals As String() = {"a.jpg", "a.jpg.tag", "a.jpg.auth", "b.jpg", "c.jpg"}
        For Each name As String In originals
            File.WriteAllText(name, name)
        Next
        ' A folder whose name starts with a.jpg is expected to be renamed together with it.
        Directory.CreateDirectory("a.jpg+")
        RunProgram(Sub()
                       Type(Window10Text10, folder & "/*.jpg")
                       Type(Window10Text20, "10")
                       Window10Button10.PerformClick()
                       ' The client area grows from 91 to 119 (28 pixels) and the buttons move
                       ' from 60 to 88, leaving room for the progress bar at 60.
                       Assert.AreEqual(119, Window10Window10.ClientSize.Height)
                       Assert.AreEqual({88, 88}, {Window10Button10.Top, Window10Button20.Top})
                       Assert.IsTrue(Window10Progress_bar10.Visible And Window10Label30.Visible)
                       Assert.AreEqual(0, Window10Progress_bar10.Value)
                       Assert.AreEqual("0%", Window10Label30.Text)
                   End Sub)
        ' Numbering starts at 10 from Text2: a becomes 10, b becomes 11, c becomes 12, and
        ' companions keep their suffixes.
        Dim numbered As String() = {"10.jpg", "10.jpg.tag", "10.jpg.auth", "11.jpg", "12.jpg"}
        For i As Integer = 0 To numbered.Length - 1
            Assert.AreEqual(originals(i), File.ReadAllText(numbered(i)), numbered(i))
        Next
        Assert.IsTrue(Directory.Exists("10.jpg+"))
        ' Five files plus one folder gives 6 entries, so nothing extra was created and nothing was
        ' lost.
        Assert.AreEqual(6, Directory.GetFileSystemEntries(folder).Length)
    End Sub

    <Test>
    Public Sub StartWithAPathOfNoFilesRenamesNothing()
        File.WriteAllText("notes.txt", "")
        RunProgram(Sub()
                       Type(Window10Text10, folder & "/*.jpg")
                       Type(Window10Text20, "1")
                       Window10Button10.PerformClick()
                       Assert.AreEqual("0%", Window10Label30.Text)
                   End Sub)
        ' notes.txt does not match *.jpg, so it stays the only entry, with its name unchanged.
        Assert.AreEqual({IO.Path.Combine(folder, "notes.txt")}, Directory.GetFileSystemEntries(folder))
    End Sub

    <Test>
    Public Sub CancelClosesWindow1()
        RunProgram(Sub()
                       Window10Button20.PerformClick()
                       ' Cancel disposes Window1, so RunProgram's own Close is skipped.
                       Assert.IsTrue(Window10Window10.IsDisposed)
                   End Sub)
    End Sub
End Class
