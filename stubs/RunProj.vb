' Stand-in for the run-time library that src/ is written against, which can't be had: the running
' project, the library's record of each object (the wrappers that Initial creates), and the
' event in progress.

''' <summary>The running project.</summary>
Public Class RunProj
    ''' <summary>True while Initial builds the objects; the handlers do nothing then.</summary>
    Public Shared isINITIALIZATED As Boolean
    ''' <summary>The program's folder, ending with its separator.</summary>
    Public Shared pPath As String = AppDomain.CurrentDomain.BaseDirectory
    Public Shared iPathShort, iPath As String
    ''' <summary>The forms, in the order Initial enters them.</summary>
    Public Shared f As Forms()
    ''' <summary>The working array: every form's objects.</summary>
    Public Shared Objects As Wrapper()
    ''' <summary>Set once the main window is gone: every window that closes then ends the program.</summary>
    Public isCLOSING As Boolean

    ''' <summary>Collects every form's MyObjs into the working array.</summary>
    Public Shared Sub GetAllObjects()
        Dim all As New List(Of Wrapper)
        For Each form As Forms In f
            all.AddRange(form.MyObjs)
        Next
        Objects = all.ToArray()
    End Sub

    ''' <summary>Finds an object by "Form.Object": its form's Name and its own Name.</summary>
    Public Shared Function GetObjFromUniqName(uniqName As String) As Object
        Dim dot As Integer = uniqName.IndexOf("."c)
        For Each o As Wrapper In Objects
            If DirectCast(o.MyForm.obj, Control).Name = uniqName.Substring(0, dot) AndAlso
                    DirectCast(o.obj, Control).Name = uniqName.Substring(dot + 1) Then Return o.obj
        Next
        Return Nothing
    End Function
End Class

''' <summary>The library's record of one object: the project, the object itself, its name in the
''' code and the form it belongs to.</summary>
Public Class Wrapper
    Public proj As RunProj
    Public obj As Object
    Public VBname As String
    Public MyForm As Forms

    ''' <summary>The record itself, through which the generated code sets MyForm.</summary>
    Public ReadOnly Property MyObj As Wrapper
        Get
            Return Me
        End Get
    End Property
End Class

''' <summary>A form's record; MyObjs holds the form's own record first, then its objects'.</summary>
Public Class Forms
    Inherits Wrapper
    Public MyObjs As Wrapper()

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class TextBoks
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Label
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Button
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class PathDialog
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class Memory
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

Public Class ProgressBar
    Inherits Wrapper

    Public Sub New(ParamArray flags As Boolean())
    End Sub
End Class

''' <summary>A useful object's record, by its kind ("_Files and paths").</summary>
Public Class Poleznie
    Inherits Wrapper

    Public Sub New(kind As String)
    End Sub
End Class

''' <summary>The event being handled: its object, arguments and name. Nothing in this program
''' reads them back, so neither the record nor Zavershit, which ends it, has work to do.</summary>
Public Class PropertysSobyt
    Public Sub New(obj As Wrapper, e As EventArgs, Optional sender As Object = Nothing, Optional eventName As String = "")
    End Sub

    Public Sub Zavershit()
    End Sub
End Class
