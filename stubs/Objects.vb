' Stand-in for the run-time library that src/ is written against, which can't be had: the classes
' of the objects that Initial builds. Each is a WinForms control (the memory cells, the path
' dialog and the useful objects are controls that no form shows) with the Props that act on it,
' MyObj, Load, and RaiseCreate, which raises Created.

''' <summary>A window.</summary>
Public Class runF
    Inherits Form
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Forms
    Public ReadOnly Props As New FormProps(Me)
    ''' <summary>The window's state as the generated code gives it ("Normal").</summary>
    Public StatusTemp As String

    ''' <summary>Its Props act at once, so nothing is left to apply here.</summary>
    Public Shadows Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub

    Private inFormClosing As Boolean

    ''' <summary>A FormClosing handler that calls Application.Exit gets no second FormClosing from
    ''' it, as under .NET: Mono's Application.Exit raises it again, and again, without end.</summary>
    Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
        If inFormClosing Then Return
        inFormClosing = True
        Try
            MyBase.OnFormClosing(e)
        Finally
            inFormClosing = False
        End Try
    End Sub
End Class

''' <summary>A text box.</summary>
Public Class runText
    Inherits TextBox
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Wrapper
    Public ReadOnly Props As New Props(Me)

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>A label.</summary>
Public Class runLabel
    Inherits System.Windows.Forms.Label
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Wrapper
    Public ReadOnly Props As New Props(Me)

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>A button.</summary>
Public Class runButton
    Inherits System.Windows.Forms.Button
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Wrapper
    Public ReadOnly Props As New Props(Me)

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>A progress bar.</summary>
Public Class runProgressBar
    Inherits System.Windows.Forms.ProgressBar
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Wrapper
    Public ReadOnly Props As New BarProps(Me)

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>An object that no form shows: a control for its name, its place and its events.</summary>
Public Class runObject
    Inherits Control
    Public Shadows Event Created(sender As Object, e As EventArgs)
    Public MyObj As Wrapper

    Public Sub Load()
    End Sub

    Public Sub RaiseCreate()
        RaiseEvent Created(Me, EventArgs.Empty)
    End Sub
End Class

''' <summary>A path dialog: a folder browser that a handler opens.</summary>
Public Class runPathDialog
    Inherits runObject
    Public ReadOnly Props As New DialogProps(Me)
End Class

''' <summary>A memory cell: holds one value, text or a number.</summary>
Public Class runMemory
    Inherits runObject
    Public ReadOnly Props As New Props(Me)
End Class

''' <summary>A useful object of the form "_Useful objects": files and paths, text and the like.</summary>
Public Class runUseful
    Inherits Control
    Public MyObj As Wrapper
    Public ReadOnly Props As New UsefulProps(Me)
End Class
