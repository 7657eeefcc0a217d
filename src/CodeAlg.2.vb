Partial Module CodeAlg
    ''' <summary>Объявляет пространственную переменную (alias: Window10Window10) из проекта <strong>enumerate</strong></summary>
    Public WithEvents Window10Window10 As runF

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
