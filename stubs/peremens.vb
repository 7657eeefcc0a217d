' Stand-in for the run-time library that src/ is written against, which can't be had: the helpers
' that the generated code calls, and the running project.

Public Module peremens
    ''' <summary>The running project, which every wrapper points at.</summary>
    Public proj As New RunProj

    ''' <summary>True for "Yes" in any letter case.</summary>
    Public Function DaOrNet(value As String) As Boolean
        Return UCase(value) = UCase(trans("Да"))
    End Function

    Public Function YesNo(value As Boolean) As String
        Return If(value, "Yes", "No")
    End Function

    ''' <summary>The library's own word in the program's, which are English.</summary>
    Public Function trans(word As String) As String
        Return If(word = "Да", "Yes", word)
    End Function

    ''' <summary>A property's value as the generated code gives it, in the program's words.</summary>
    Public Function perevesti(value As String, toProgramWords As Boolean) As String
        Return trans(value)
    End Function

    Public Function returnBoolean(value As Object) As Boolean
        Return CBool(value)
    End Function

    ''' <summary>A number, or text read as one ("" is 0).</summary>
    Public Function ToDouble(value As Object) As Double
        Return If(TypeOf value Is String, Val(value), CDbl(value))
    End Function

    ''' <summary>Grows the array by one.</summary>
    Public Sub ReDims(Of T)(ByRef items As T(), ParamArray options As Integer())
        ReDim Preserve items(If(items Is Nothing, 0, items.Length))
    End Sub

    ''' <summary>Grows an array of wrappers by one.</summary>
    Public Sub ReDimsO(ByRef items As Wrapper(), ParamArray options As Integer())
        ReDims(items)
    End Sub

    ''' <summary>True discards the key typed into the text box: AllowInput "All" lets every key
    ''' through, and no other setting is known here.</summary>
    Public Function TextBoxAllow(sender As Object, e As KeyPressEventArgs) As Boolean
        Return UCase(DirectCast(sender, runText).Props.AllowInput) <> UCase("All")
    End Function

    ''' <summary>A path of the program's own, written with backslashes, as a path of this system.</summary>
    Public Function SystemPath(programPath As String) As String
        Return programPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
    End Function
End Module
