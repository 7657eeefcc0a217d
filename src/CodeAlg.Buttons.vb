' Batch-renames the files of a chosen folder to consecutive numbers, and also closes the window
' and picks the folder, for three buttons on Window1. Each handler does nothing while
' RunProj.isINITIALIZATED is True; otherwise it creates a PropertysSobyt for the click and calls
' Zavershit on it at the end. The rename handler keeps its working state in Memory objects:
' Memory1 holds the file list, Memory2 the count, Memory3 the 1-based index, Memory4 the current
' file and Memory5 the next number.
Partial Module CodeAlg

    ''' <summary>
    ''' Text1 must already hold a folder, set by the browse button or typed in, and Text2 holds the
    ''' first number to use.
    ''' </summary>
    Public Sub Window10Button10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Button10.Click
        If RunProj.isINITIALIZATED = True Then
        Else
            Dim sobyt As New PropertysSobyt(Window10Button10.MyObj, e, Nothing, "Click")
            ' The progress bar and its label are shown and the buttons and window are resized for
            ' the run, before any file is touched.
            RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Visible = "Yes"
            RunProj.GetObjFromUniqName("Window1.Label3").Props.Visible = "Yes"
            RunProj.GetObjFromUniqName("Window1.Button1").Props.Y = 88
            RunProj.GetObjFromUniqName("Window1.Button2").Props.Y = 88
            RunProj.GetObjFromUniqName("Window1.Window1").Props.Height = 119
            ' The file list is kept as one string, and the next lines split it on "; " to get its
            ' length and each entry.
            RunProj.GetObjFromUniqName("Window1.Memory1").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getfiles(RunProj.GetObjFromUniqName("Window1.Text1").Props.Text)
            RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value = RunProj.GetObjFromUniqName("Window1.Text2").Props.Text
            RunProj.GetObjFromUniqName("Window1.Memory2").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Splitcount(RunProj.GetObjFromUniqName("Window1.Memory1").Props.Value, "; ")
            ' The index starts at 1 because Split is called with positions from 1 to Splitcount.
            ' With an empty count of 0 the loop is skipped and no file is renamed.
            RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value = 1

            Do While returnBoolean(ToDouble(RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value) <= ToDouble(RunProj.GetObjFromUniqName("Window1.Memory2").Props.Value))
                ' DoEvents lets the progress bar and label repaint while the loop runs on the UI
                ' thread.
                Application.DoEvents()
                RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value = RunProj.GetObjFromUniqName("_Useful objects._Text").Props.Split(RunProj.GetObjFromUniqName("Window1.Memory1").Props.Value, "; ", RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value)
                ' The new name is the counter plus the file's own extension. With Text2 = "5" and
                ' three files a.txt, b.jpg and c.txt, they become 5.txt, 6.jpg and 7.txt.
                RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Rename(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value, RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value & RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getextension(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value))
                ' The companion checks still use the old name held in Memory4, so a .tag or .auth
                ' file next to the original is found and renamed to match the new name.
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existfile(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & ".tag")) = UCase("Yes")) Then
                    RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Rename(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & ".tag", RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value & RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getextension(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value) & ".tag")
                End If
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existfile(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & ".auth")) = UCase("Yes")) Then
                    RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Rename(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & ".auth", RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value & RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getextension(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value) & ".auth")
                End If
                ' A folder named after the file with a trailing "+" is checked with Existpath and
                ' renamed in the same way.
                If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existpath(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & "+")) = UCase("Yes")) Then
                    RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Rename(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value & "+", RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value & RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Getextension(RunProj.GetObjFromUniqName("Window1.Memory4").Props.Value) & "+")
                End If
                ' With 2 of 8 files done the bar shows 100 * 2 / 8 = 25, and the label shows
                ' "25%".
                RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Value = Props.Round(100 * (ToDouble(RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value) / ToDouble(RunProj.GetObjFromUniqName("Window1.Memory2").Props.Value)))
                RunProj.GetObjFromUniqName("Window1.Label3").Props.Text = Props.Round(RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Value) & "%"
                ' Memory5 is read as a number and incremented, so Text2 is expected to hold a
                ' number.
                RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.Memory5").Props.Value) + 1
                RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value = ToDouble(RunProj.GetObjFromUniqName("Window1.Memory3").Props.Value) + 1
            Loop
            ' The bar and label go back to zero once every entry has been handled.
            RunProj.GetObjFromUniqName("Window1.Progress bar1").Props.Value = 0
            RunProj.GetObjFromUniqName("Window1.Label3").Props.Text = "0%"
            sobyt.Zavershit()

        End If
    End Sub

    Public Sub Window10Button20_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Button20.Click
        If RunProj.isINITIALIZATED = True Then
        Else
            Dim sobyt As New PropertysSobyt(Window10Button20.MyObj, e, Nothing, "Click")
            ' Window1 is the main form, so its FormClosing handler ends the program.
            RunProj.GetObjFromUniqName("Window1.Window1").Close()
            sobyt.Zavershit()
        End If
    End Sub

    Public Sub Window10Button30_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Window10Button30.Click
        If RunProj.isINITIALIZATED = True Then
        Else
            Dim sobyt As New PropertysSobyt(Window10Button30.MyObj, e, Nothing, "Click")
            ' Text1 takes the folder only when the user chose one; a cancelled dialog leaves it as it was.
            If returnBoolean(UCase(RunProj.GetObjFromUniqName("Window1.Path dialog1").Props.Showdialog()) = UCase("Yes")) Then
                RunProj.GetObjFromUniqName("Window1.Text1").Props.Text = RunProj.GetObjFromUniqName("Window1.Path dialog1").Props.SelectedPath
            End If
            sobyt.Zavershit()
        End If
    End Sub

End Module
