' Stand-in for the run-time library that src/ is written against, which can't be had: the
' properties of an object, as Initial and the handlers set and read them. Those with a WinForms
' counterpart act on the control at once, when set and when read; the other looks keep the value
' given and return it.

''' <summary>The properties of one object.</summary>
Public Class Props
    Protected ReadOnly Ctl As Control

    Public Sub New(owner As Control)
        Ctl = owner
    End Sub

    ''' <summary>Rounds to the nearest whole number.</summary>
    Public Shared Function Round(value As Object) As Double
        Return Math.Round(ToDouble(value))
    End Function

    Public Property Name As String
        Get
            Return Ctl.Name
        End Get
        Set(value As String)
            Ctl.Name = value
        End Set
    End Property

    Public Property Text As String
        Get
            Return Ctl.Text
        End Get
        Set(value As String)
            Ctl.Text = value
        End Set
    End Property

    Public Property X As Integer
        Get
            Return Ctl.Left
        End Get
        Set(value As Integer)
            Ctl.Left = value
        End Set
    End Property

    Public Property Y As Integer
        Get
            Return Ctl.Top
        End Get
        Set(value As Integer)
            Ctl.Top = value
        End Set
    End Property

    Public Overridable Property Width As Integer
        Get
            Return Ctl.Width
        End Get
        Set(value As Integer)
            Ctl.Width = value
        End Set
    End Property

    Public Overridable Property Height As Integer
        Get
            Return Ctl.Height
        End Get
        Set(value As Integer)
            Ctl.Height = value
        End Set
    End Property

    ''' <summary>"Yes" or "No".</summary>
    Public Property Visible As String
        Get
            Return YesNo(Ctl.Visible)
        End Get
        Set(value As String)
            Ctl.Visible = DaOrNet(value)
        End Set
    End Property

    ''' <summary>"Yes" or "No".</summary>
    Public Property Enabled As String
        Get
            Return YesNo(Ctl.Enabled)
        End Get
        Set(value As String)
            Ctl.Enabled = DaOrNet(value)
        End Set
    End Property

    ''' <summary>A memory cell's value: text or a number, kept as given.</summary>
    Public Overridable Property Value As Object

    ''' <summary>Read by TextBoxAllow: "All" lets every key through.</summary>
    Public Property AllowInput As String

    ' The looks, kept as given and returned.
    Private cancelButtonValue, mainMenuStripValue, contextMenuStripValue As Object

    Public Property CancelButton(byName As Boolean) As Object
        Get
            Return cancelButtonValue
        End Get
        Set(value As Object)
            cancelButtonValue = value
        End Set
    End Property

    Public Property MainMenuStrip(byName As Boolean) As Object
        Get
            Return mainMenuStripValue
        End Get
        Set(value As Object)
            mainMenuStripValue = value
        End Set
    End Property

    Public Property ContextMenuStrip(byName As Boolean) As Object
        Get
            Return contextMenuStripValue
        End Get
        Set(value As Object)
            contextMenuStripValue = value
        End Set
    End Property

    Public Property AllowRunCopies As Object
    Public Property Anchor As Object
    Public Property AssociateWithExtensions As Object
    Public Property AutoEllipsis As Object
    Public Property AutoRun As Object
    Public Property AutoScrollMinSizeHeight As Object
    Public Property AutoScrollMinSizeWidth As Object
    Public Property AutoScrollPositionX As Object
    Public Property AutoScrollPositionY As Object
    Public Property BackColor As Object
    Public Property BackgroundImage As Object
    Public Property BackgroundImageLayout As Object
    Public Property BorderStyle As Object
    Public Property ControlBox As Object
    Public Property Cursor As Object
    Public Property Dock As Object
    Public Property FlatStyle As Object
    Public Property FontBold As Object
    Public Property FontFamily As Object
    Public Property FontItalic As Object
    Public Property FontSize As Object
    Public Property FontStrikeout As Object
    Public Property FontUnderline As Object
    Public Property ForbidMaximize As Object
    Public Property ForbidMinimize As Object
    Public Property ForeColor As Object
    Public Property FormBorderStyle As Object
    Public Property HideSelection As Object
    Public Property Image As Object
    Public Property ImageAlign As Object
    Public Property Index As Object
    Public Property MarqueeAnimationSpeed As Object
    Public Property MaximumHeight As Object
    Public Property MaximumLength As Object
    Public Property MaximumWidth As Object
    Public Property MinimumHeight As Object
    Public Property MinimumWidth As Object
    Public Property MultiLine As Object
    Public Property Opacity As Object
    Public Property PaddingBottom As Object
    Public Property PaddingLeft As Object
    Public Property PaddingRight As Object
    Public Property PaddingTop As Object
    Public Property PasswordChar As Object
    Public Property [ReadOnly] As Object
    Public Property RightToLeftLayout As Object
    Public Property Scroll As Object
    Public Property ScrollBars As Object
    Public Property SelectedText As Object
    Public Property SelectionLength As Object
    Public Property SelectionStart As Object
    Public Property ShowIcon As Object
    Public Property ShowInTaskbar As Object
    Public Property ShowInTray As Object
    Public Property StepProgress As Object
    Public Property StyleProgress As Object
    Public Property TabIndex As Object
    Public Property TabStop As Object
    Public Property Tag As Object
    Public Property TextAlign As Object
    Public Property TextImageRelation As Object
    Public Property TextPosition As Object
    Public Property ToolTip As Object
    Public Property TopMost As Object
    Public Property TransparencyKey As Object
    Public Property WordWrap As Object
End Class

''' <summary>A window's properties: its Width and Height are its client area.</summary>
Public Class FormProps
    Inherits Props
    Private iconPath, startPositionName As String

    Public Sub New(owner As Form)
        MyBase.New(owner)
    End Sub

    Private ReadOnly Property Window As Form
        Get
            Return DirectCast(Ctl, Form)
        End Get
    End Property

    ''' <summary>Read by the closing handlers: "Yes" marks the main window.</summary>
    Public Property MainForm As String
    ''' <summary>Read by the closing handlers: "Yes" keeps the window open.</summary>
    Public Property ForbidClose As String

    Public Overrides Property Width As Integer
        Get
            Return Window.ClientSize.Width
        End Get
        Set(value As Integer)
            Window.ClientSize = New Size(value, Window.ClientSize.Height)
        End Set
    End Property

    Public Overrides Property Height As Integer
        Get
            Return Window.ClientSize.Height
        End Get
        Set(value As Integer)
            Window.ClientSize = New Size(Window.ClientSize.Width, value)
        End Set
    End Property

    ''' <summary>"Nothing" or the path of an icon file.</summary>
    Public Property Icon As String
        Get
            Return iconPath
        End Get
        Set(value As String)
            iconPath = value
            Window.Icon = If(value = "Nothing", Nothing, New Icon(SystemPath(value)))
        End Set
    End Property

    ''' <summary>"specified coordinates" puts the window at X, Y.</summary>
    Public Property StartPosition As String
        Get
            Return startPositionName
        End Get
        Set(value As String)
            startPositionName = value
            If UCase(value) = UCase("specified coordinates") Then Window.StartPosition = FormStartPosition.Manual
        End Set
    End Property
End Class

''' <summary>A progress bar's properties.</summary>
Public Class BarProps
    Inherits Props

    Public Sub New(owner As System.Windows.Forms.ProgressBar)
        MyBase.New(owner)
    End Sub

    Private ReadOnly Property Bar As System.Windows.Forms.ProgressBar
        Get
            Return DirectCast(Ctl, System.Windows.Forms.ProgressBar)
        End Get
    End Property

    Public Overrides Property Value As Object
        Get
            Return Bar.Value
        End Get
        Set(value As Object)
            Bar.Value = CInt(ToDouble(value))
        End Set
    End Property

    Public Property Minimum As Integer
        Get
            Return Bar.Minimum
        End Get
        Set(value As Integer)
            Bar.Minimum = value
        End Set
    End Property

    Public Property Maximum As Integer
        Get
            Return Bar.Maximum
        End Get
        Set(value As Integer)
            Bar.Maximum = value
        End Set
    End Property
End Class

''' <summary>A path dialog's properties: a folder browser's.</summary>
Public Class DialogProps
    Inherits Props
    Private ReadOnly Dialog As New FolderBrowserDialog

    Public Sub New(owner As Control)
        MyBase.New(owner)
    End Sub

    Public Property Description As String
        Get
            Return Dialog.Description
        End Get
        Set(value As String)
            Dialog.Description = value
        End Set
    End Property

    Public Property SelectedPath As String
        Get
            Return Dialog.SelectedPath
        End Get
        Set(value As String)
            Dialog.SelectedPath = value
        End Set
    End Property

    ''' <summary>Shows the dialog: "Yes" where the user chose a folder, "No" where he cancelled.</summary>
    Public Function Showdialog() As String
        Return YesNo(Dialog.ShowDialog() = DialogResult.OK)
    End Function
End Class

''' <summary>The members of the useful objects: files and paths, and text. The paths are the
''' program's own, written with backslashes.</summary>
Public Class UsefulProps
    Inherits Props

    Public Sub New(owner As Control)
        MyBase.New(owner)
    End Sub

    ''' <summary>The full paths of the files in the folder, in name order, joined by "; ". Where the
    ''' last part of the path is a mask such as *.jpg, only the files that match it.</summary>
    Public Function Getfiles(folder As String) As String
        Dim mask As String = "*"
        folder = SystemPath(folder)
        If IO.Path.GetFileName(folder).IndexOfAny({"*"c, "?"c}) >= 0 Then
            mask = IO.Path.GetFileName(folder)
            folder = IO.Path.GetDirectoryName(folder)
        End If
        If Not Directory.Exists(folder) Then Return ""
        Dim files As String() = Directory.GetFiles(IO.Path.GetFullPath(folder), mask)
        Array.Sort(files)
        Return Join(files, "; ")
    End Function

    ''' <summary>The extension with its dot, "" where there is none.</summary>
    Public Function Getextension(filePath As String) As String
        Return IO.Path.GetExtension(SystemPath(filePath))
    End Function

    ''' <summary>Renames the file or folder at the path to the new name, in its own folder. Where
    ''' nothing stands at the path, it does nothing.</summary>
    Public Sub Rename(oldPath As String, newName As String)
        oldPath = SystemPath(oldPath)
        Dim newPath As String = IO.Path.Combine(IO.Path.GetDirectoryName(oldPath), newName)
        If File.Exists(oldPath) Then
            File.Move(oldPath, newPath)
        ElseIf Directory.Exists(oldPath) Then
            Directory.Move(oldPath, newPath)
        End If
    End Sub

    Public Function Existfile(filePath As String) As String
        Return YesNo(File.Exists(SystemPath(filePath)))
    End Function

    Public Function Existpath(folder As String) As String
        Return YesNo(Directory.Exists(SystemPath(folder)))
    End Function

    ''' <summary>How many parts the separator splits the text into; 0 for "".</summary>
    Public Function Splitcount(text As String, separator As String) As Integer
        If text = "" Then Return 0
        Return Strings.Split(text, separator).Length
    End Function

    ''' <summary>The n-th part, counted from 1.</summary>
    Public Function Split(text As String, separator As String, n As Integer) As String
        Return Strings.Split(text, separator)(n - 1)
    End Function
End Class
