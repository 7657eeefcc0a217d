Partial Module CodeAlg
    ''' <summary>The start: creates both forms and their objects, fills them in with Initial and runs
    ''' Window1 as the main window.</summary>
    Sub Main()
        Window10Window10 = New runF
        Window10Text10 = New runText : Window10Text20 = New runText
        Window10Label10 = New runLabel : Window10Label20 = New runLabel : Window10Label30 = New runLabel
        Window10Button10 = New runButton : Window10Button20 = New runButton : Window10Button30 = New runButton
        Window10Path_dialog10 = New runPathDialog
        Window10Memory10 = New runMemory : Window10Memory20 = New runMemory : Window10Memory30 = New runMemory
        Window10Memory40 = New runMemory : Window10Memory50 = New runMemory
        Window10Progress_bar10 = New runProgressBar
        _Useful_objects0_Useful_objects0 = New runF
        _Useful_objects0_Screen0 = New runUseful : _Useful_objects0_Files_and_paths0 = New runUseful
        _Useful_objects0_Interrupts0 = New runUseful : _Useful_objects0_System0 = New runUseful
        _Useful_objects0_Registry0 = New runUseful : _Useful_objects0_Call_event0 = New runUseful
        _Useful_objects0_Text0 = New runUseful : _Useful_objects0_Show_messange0 = New runUseful
        _Useful_objects0_Date0 = New runUseful : _Useful_objects0_Advanced_tools0 = New runUseful
        Initial()
        Application.Run(Window10Window10)
    End Sub

    ''' <summary>Объявляет пространственную переменную (alias: Window10Window10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Window10 As runF
    ''' <summary>Объявляет пространственную переменную (alias: Window10Text10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Text10 As runText
    ''' <summary>Объявляет пространственную переменную (alias: Window10Text20) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Text20 As runText
    ''' <summary>Объявляет пространственную переменную (alias: Window10Label10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Label10 As runLabel
    ''' <summary>Объявляет пространственную переменную (alias: Window10Label20) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Label20 As runLabel
    ''' <summary>Объявляет пространственную переменную (alias: Window10Button10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Button10 As runButton
    ''' <summary>Объявляет пространственную переменную (alias: Window10Button20) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Button20 As runButton
    ''' <summary>Объявляет пространственную переменную (alias: Window10Button30) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Button30 As runButton
    ''' <summary>Объявляет пространственную переменную (alias: Window10Path_dialog10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Path_dialog10 As runPathDialog
    ''' <summary>Объявляет пространственную переменную (alias: Window10Memory10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Memory10 As runMemory
    ''' <summary>Объявляет пространственную переменную (alias: Window10Memory20) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Memory20 As runMemory
    ''' <summary>Объявляет пространственную переменную (alias: Window10Memory30) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Memory30 As runMemory
    ''' <summary>Объявляет пространственную переменную (alias: Window10Memory40) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Memory40 As runMemory
    ''' <summary>Объявляет пространственную переменную (alias: Window10Memory50) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Memory50 As runMemory
    ''' <summary>Объявляет пространственную переменную (alias: Window10Progress_bar10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Progress_bar10 As runProgressBar
    ''' <summary>Объявляет пространственную переменную (alias: Window10Label30) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Label30 As runLabel

    Sub Window10Window10_DisposedEnd(sender As Object, e As System.EventArgs) _
            Handles Window10Window10.Disposed
        If peremens.DaOrNet(Window10Window10.Props.MainForm) Then
            ' Set before Application.Exit so the FormClosing handlers of other windows take the
            ' exit branch instead of cancelling and hiding.
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Sub Window10Window10_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
            Handles Window10Window10.FormClosing
        ' ForbidClose wins over everything, including an exit already in progress.
        If DaOrNet(Window10Window10.Props.ForbidClose) Then
            e.Cancel = True
        Else
            ' Closing a main window, or any window once isCLOSING is set, ends the application.
            If UCase(Window10Window10.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                Window10Window10.Hide()
                Application.Exit()
            Else
                ' Cancelling keeps the form undisposed so it can be shown again; it is only
                ' hidden.
                e.Cancel = True
                Window10Window10.Hide()
            End If
        End If
    End Sub


    Sub Window10Text10_KeyPressNado(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Window10Text10.KeyPress
        ' Handled = True discards the keystroke.
        e.Handled = TextBoxAllow(sender, e)
    End Sub
    Sub Window10Text20_KeyPressNado(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) _
            Handles Window10Text20.KeyPress
        e.Handled = TextBoxAllow(sender, e)
    End Sub


    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Useful_objects0 As runF
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Screen0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Screen0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Files_and_paths0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Files_and_paths0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Interrupts0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Interrupts0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_System0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_System0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Registry0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Registry0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Call_event0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Call_event0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Text0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Text0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Show_messange0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Show_messange0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Date0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Date0 As runUseful
    ''' <summary>Объявляет пространственную переменную (alias: _Useful_objects0_Advanced_tools0) из проекта <strong>enumerate</strong></summary>
    Public WithEvents _Useful_objects0_Advanced_tools0 As runUseful

    Sub _Useful_objects0_Useful_objects0_DisposedEnd(sender As Object, e As System.EventArgs) _
            Handles _Useful_objects0_Useful_objects0.Disposed
        If peremens.DaOrNet(_Useful_objects0_Useful_objects0.Props.MainForm) Then
            proj.isCLOSING = True
            Application.Exit()
        End If
    End Sub

    Sub _Useful_objects0_Useful_objects0_FormClosingNado(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
            Handles _Useful_objects0_Useful_objects0.FormClosing
        If DaOrNet(_Useful_objects0_Useful_objects0.Props.ForbidClose) Then
            e.Cancel = True
        Else
            If UCase(_Useful_objects0_Useful_objects0.Props.MainForm) = UCase(trans("Да")) Or proj.isCLOSING Then
                _Useful_objects0_Useful_objects0.Hide()
                Application.Exit()
            Else
                e.Cancel = True
                _Useful_objects0_Useful_objects0.Hide()
            End If
        End If
    End Sub


    Sub Window10Window10_Created(sender As Object, e As System.EventArgs) _
           Handles Window10Window10.Created
        ' Does nothing once RunProj.isINITIALIZATED is True.
        If RunProj.isINITIALIZATED = True Then Exit Sub
        Dim Sobyt As New PropertysSobyt(Window10Window10.MyObj, e, , "Created")
        ' The icon path is assigned only when the existence check returns "Yes" in any letter
        ' case; otherwise the string "Nothing" is assigned.
        If returnBoolean(UCase(RunProj.GetObjFromUniqName("_Useful objects._Files and paths").Props.Existfile("Explorerpedia\Icons\enumerate.ico")) = UCase("Yes")) Then
            RunProj.GetObjFromUniqName("Window1.Window1").Props.Icon = "Explorerpedia\Icons\enumerate.ico"
        Else
            RunProj.GetObjFromUniqName("Window1.Window1").Props.Icon = "Nothing"
        End If

        Sobyt.Zavershit()
    End Sub

End Module
