Partial Module CodeAlg
    ''' <summary>
    ''' Builds the whole object tree in one pass. It creates a wrapper for each control, sets the
    ''' property values and calls Load. It then collects everything into the working array and
    ''' raises the create notifications. RunProj.isINITIALIZATED stays True from the first statement
    ''' until RunProj.GetAllObjects has run. So every property assignment and every Load call runs
    ''' with the flag set, and every RaiseCreate call runs with it cleared. Moving a step across
    ''' that boundary changes which state it sees.
    ''' </summary>
    Public Sub Initial()
        '---------------------------------------------------------------------------------
        RunProj.isINITIALIZATED = True
        '---------------------------------------------------------------------------------
        'встановлення шляхів проекта, підпрограм і т.д
        RunProj.iPathShort = "Рисунки\"
        ' The path is joined by plain concatenation, so RunProj.pPath has to end with a backslash
        ' already. The trailing backslash of iPathShort lets file names be appended to iPath
        ' directly.
        RunProj.iPath = RunProj.pPath & RunProj.iPathShort
        '-----------------------встановлення пелеменних форм------------------------------------------
        Window10Window10.MyObj = New Forms(True, False, True, False)
        ' proj, obj and VBname tie the wrapper to the shared project, to the control instance and
        ' to the control's identifier as text. In every block VBname repeats the variable name
        ' letter for letter, so keep that match when renaming a control.
        Window10Window10.MyObj.proj = proj : Window10Window10.MyObj.obj = Window10Window10 : Window10Window10.MyObj.VBname = "Window10Window10"
        ' The form is its own owner: its MyForm link points back at Window1's own wrapper. Each
        ' child below points at that same wrapper, so the form and its fifteen children all reach
        ' one shared MyObjs list through MyForm. The MyObjs entry two statements down is reached
        ' through MyForm, so this link has to be set before it.
        Window10Window10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' Window1 is put into RunProj.f before the _Useful_objects form further down, so of the
        ' two forms this routine registers, Window1 comes first. The value is written at Length -
        ' 1 right after ReDims, so the two statements must stay in this order; swapping them would
        ' write into whatever slot was last before the resize.
        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = Window10Window10.MyObj    'дома
        ' The form's wrapper is also entered in its own MyObjs list, before any child is added to
        ' that list below.
        ReDimsO(Window10Window10.MyObj.MyForm.MyObjs, 0, 0) : Window10Window10.MyObj.MyForm.MyObjs(Window10Window10.MyObj.MyForm.MyObjs.Length - 1) = Window10Window10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Text10.MyObj = New TextBoks(True, True, False)
        ' Each child goes through four steps: a new wrapper, links to project, control and name,
        ' an owner set to Window1's wrapper, then an entry in Window1's MyObjs. The blocks below
        ' repeat this for every child and differ only in the wrapper type and its constructor
        ' flags.
        Window10Text10.MyObj.proj = proj : Window10Text10.MyObj.obj = Window10Text10 : Window10Text10.MyObj.VBname = "Window10Text10"
        ' Unlike the form, whose MyForm points at itself, a child's MyForm points at Window1's
        ' wrapper. That is why the next statement puts Text1 into Window1's list rather than a
        ' list of its own.
        Window10Text10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ' Text1's entry follows Window1's own entry in the shared list. Each later block adds its
        ' child after the one before, so the list runs in block order: Window1, Text1, Text2,
        ' Label1, Label2, Button1 to Button3, Path dialog1, Memory1 to Memory5, Progress bar1,
        ' Label3.
        ReDimsO(Window10Text10.MyObj.MyForm.MyObjs, 0, 0) : Window10Text10.MyObj.MyForm.MyObjs(Window10Text10.MyObj.MyForm.MyObjs.Length - 1) = Window10Text10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Text20.MyObj = New TextBoks(True, True, False)
        Window10Text20.MyObj.proj = proj : Window10Text20.MyObj.obj = Window10Text20 : Window10Text20.MyObj.VBname = "Window10Text20"
        Window10Text20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Text20.MyObj.MyForm.MyObjs, 0, 0) : Window10Text20.MyObj.MyForm.MyObjs(Window10Text20.MyObj.MyForm.MyObjs.Length - 1) = Window10Text20.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Label10.MyObj = New Label(True, True, False)
        Window10Label10.MyObj.proj = proj : Window10Label10.MyObj.obj = Window10Label10 : Window10Label10.MyObj.VBname = "Window10Label10"
        Window10Label10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label10.MyObj.MyForm.MyObjs, 0, 0) : Window10Label10.MyObj.MyForm.MyObjs(Window10Label10.MyObj.MyForm.MyObjs.Length - 1) = Window10Label10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Label20.MyObj = New Label(True, True, False)
        Window10Label20.MyObj.proj = proj : Window10Label20.MyObj.obj = Window10Label20 : Window10Label20.MyObj.VBname = "Window10Label20"
        Window10Label20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label20.MyObj.MyForm.MyObjs, 0, 0) : Window10Label20.MyObj.MyForm.MyObjs(Window10Label20.MyObj.MyForm.MyObjs.Length - 1) = Window10Label20.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Button10.MyObj = New Button(True, True, False)
        Window10Button10.MyObj.proj = proj : Window10Button10.MyObj.obj = Window10Button10 : Window10Button10.MyObj.VBname = "Window10Button10"
        Window10Button10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Button10.MyObj.MyForm.MyObjs, 0, 0) : Window10Button10.MyObj.MyForm.MyObjs(Window10Button10.MyObj.MyForm.MyObjs.Length - 1) = Window10Button10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Button20.MyObj = New Button(True, True, False)
        Window10Button20.MyObj.proj = proj : Window10Button20.MyObj.obj = Window10Button20 : Window10Button20.MyObj.VBname = "Window10Button20"
        Window10Button20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Button20.MyObj.MyForm.MyObjs, 0, 0) : Window10Button20.MyObj.MyForm.MyObjs(Window10Button20.MyObj.MyForm.MyObjs.Length - 1) = Window10Button20.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Button30.MyObj = New Button(True, True, False)
        Window10Button30.MyObj.proj = proj : Window10Button30.MyObj.obj = Window10Button30 : Window10Button30.MyObj.VBname = "Window10Button30"
        Window10Button30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Button30.MyObj.MyForm.MyObjs, 0, 0) : Window10Button30.MyObj.MyForm.MyObjs(Window10Button30.MyObj.MyForm.MyObjs.Length - 1) = Window10Button30.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Path_dialog10.MyObj = New PathDialog(True, True, False)
        Window10Path_dialog10.MyObj.proj = proj : Window10Path_dialog10.MyObj.obj = Window10Path_dialog10 : Window10Path_dialog10.MyObj.VBname = "Window10Path_dialog10"
        Window10Path_dialog10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Path_dialog10.MyObj.MyForm.MyObjs, 0, 0) : Window10Path_dialog10.MyObj.MyForm.MyObjs(Window10Path_dialog10.MyObj.MyForm.MyObjs.Length - 1) = Window10Path_dialog10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Memory10.MyObj = New Memory(True, True, False)
        Window10Memory10.MyObj.proj = proj : Window10Memory10.MyObj.obj = Window10Memory10 : Window10Memory10.MyObj.VBname = "Window10Memory10"
        Window10Memory10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Memory10.MyObj.MyForm.MyObjs, 0, 0) : Window10Memory10.MyObj.MyForm.MyObjs(Window10Memory10.MyObj.MyForm.MyObjs.Length - 1) = Window10Memory10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Memory20.MyObj = New Memory(True, True, False)
        Window10Memory20.MyObj.proj = proj : Window10Memory20.MyObj.obj = Window10Memory20 : Window10Memory20.MyObj.VBname = "Window10Memory20"
        Window10Memory20.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Memory20.MyObj.MyForm.MyObjs, 0, 0) : Window10Memory20.MyObj.MyForm.MyObjs(Window10Memory20.MyObj.MyForm.MyObjs.Length - 1) = Window10Memory20.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Memory30.MyObj = New Memory(True, True, False)
        Window10Memory30.MyObj.proj = proj : Window10Memory30.MyObj.obj = Window10Memory30 : Window10Memory30.MyObj.VBname = "Window10Memory30"
        Window10Memory30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Memory30.MyObj.MyForm.MyObjs, 0, 0) : Window10Memory30.MyObj.MyForm.MyObjs(Window10Memory30.MyObj.MyForm.MyObjs.Length - 1) = Window10Memory30.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Memory40.MyObj = New Memory(True, True, False)
        Window10Memory40.MyObj.proj = proj : Window10Memory40.MyObj.obj = Window10Memory40 : Window10Memory40.MyObj.VBname = "Window10Memory40"
        Window10Memory40.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Memory40.MyObj.MyForm.MyObjs, 0, 0) : Window10Memory40.MyObj.MyForm.MyObjs(Window10Memory40.MyObj.MyForm.MyObjs.Length - 1) = Window10Memory40.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Memory50.MyObj = New Memory(True, True, False)
        Window10Memory50.MyObj.proj = proj : Window10Memory50.MyObj.obj = Window10Memory50 : Window10Memory50.MyObj.VBname = "Window10Memory50"
        Window10Memory50.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Memory50.MyObj.MyForm.MyObjs, 0, 0) : Window10Memory50.MyObj.MyForm.MyObjs(Window10Memory50.MyObj.MyForm.MyObjs.Length - 1) = Window10Memory50.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Progress_bar10.MyObj = New ProgressBar(True, True, False)
        Window10Progress_bar10.MyObj.proj = proj : Window10Progress_bar10.MyObj.obj = Window10Progress_bar10 : Window10Progress_bar10.MyObj.VBname = "Window10Progress_bar10"
        Window10Progress_bar10.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Progress_bar10.MyObj.MyForm.MyObjs, 0, 0) : Window10Progress_bar10.MyObj.MyForm.MyObjs(Window10Progress_bar10.MyObj.MyForm.MyObjs.Length - 1) = Window10Progress_bar10.MyObj
        '----------------------------------------------------------------------------------------------
        Window10Label30.MyObj = New Label(True, True, False)
        Window10Label30.MyObj.proj = proj : Window10Label30.MyObj.obj = Window10Label30 : Window10Label30.MyObj.VBname = "Window10Label30"
        Window10Label30.MyObj.MyObj.MyForm = Window10Window10.MyObj
        ReDimsO(Window10Label30.MyObj.MyForm.MyObjs, 0, 0) : Window10Label30.MyObj.MyForm.MyObjs(Window10Label30.MyObj.MyForm.MyObjs.Length - 1) = Window10Label30.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Useful_objects0.MyObj = New Forms(True, False, True, False)
        ' The second form goes through the same steps as Window1, including its own entry in
        ' RunProj.f. Further down it receives only a Name, and this routine never loads it.
        _Useful_objects0_Useful_objects0.MyObj.proj = proj : _Useful_objects0_Useful_objects0.MyObj.obj = _Useful_objects0_Useful_objects0 : _Useful_objects0_Useful_objects0.MyObj.VBname = "_Useful_objects0_Useful_objects0"
        ' Like Window1, the _Useful_objects form is its own MyForm. That makes it, and not
        ' Window1, the owner of the ten Poleznie objects that follow.
        _Useful_objects0_Useful_objects0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ' Second entry in RunProj.f, placed after Window1's.
        ReDims(RunProj.f, 0, 0) : RunProj.f(RunProj.f.Length - 1) = _Useful_objects0_Useful_objects0.MyObj    'дома
        ' This second list starts with the form's own entry. It then gains the ten Poleznie
        ' objects in block order, from _Screen to _Advanced tools. Window1's list is a separate
        ' one and receives none of them.
        ReDimsO(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs(_Useful_objects0_Useful_objects0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Useful_objects0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Screen0.MyObj = New Poleznie("_Screen")
        _Useful_objects0_Screen0.MyObj.proj = proj : _Useful_objects0_Screen0.MyObj.obj = _Useful_objects0_Screen0 : _Useful_objects0_Screen0.MyObj.VBname = "_Useful_objects0_Screen0"
        _Useful_objects0_Screen0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Screen0.MyObj.MyForm.MyObjs(_Useful_objects0_Screen0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Screen0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Files_and_paths0.MyObj = New Poleznie("_Files and paths")
        _Useful_objects0_Files_and_paths0.MyObj.proj = proj : _Useful_objects0_Files_and_paths0.MyObj.obj = _Useful_objects0_Files_and_paths0 : _Useful_objects0_Files_and_paths0.MyObj.VBname = "_Useful_objects0_Files_and_paths0"
        _Useful_objects0_Files_and_paths0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs(_Useful_objects0_Files_and_paths0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Files_and_paths0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Interrupts0.MyObj = New Poleznie("_Interrupts")
        _Useful_objects0_Interrupts0.MyObj.proj = proj : _Useful_objects0_Interrupts0.MyObj.obj = _Useful_objects0_Interrupts0 : _Useful_objects0_Interrupts0.MyObj.VBname = "_Useful_objects0_Interrupts0"
        _Useful_objects0_Interrupts0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs(_Useful_objects0_Interrupts0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Interrupts0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_System0.MyObj = New Poleznie("_System")
        _Useful_objects0_System0.MyObj.proj = proj : _Useful_objects0_System0.MyObj.obj = _Useful_objects0_System0 : _Useful_objects0_System0.MyObj.VBname = "_Useful_objects0_System0"
        _Useful_objects0_System0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_System0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_System0.MyObj.MyForm.MyObjs(_Useful_objects0_System0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_System0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Registry0.MyObj = New Poleznie("_Registry")
        _Useful_objects0_Registry0.MyObj.proj = proj : _Useful_objects0_Registry0.MyObj.obj = _Useful_objects0_Registry0 : _Useful_objects0_Registry0.MyObj.VBname = "_Useful_objects0_Registry0"
        _Useful_objects0_Registry0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Registry0.MyObj.MyForm.MyObjs(_Useful_objects0_Registry0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Registry0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Call_event0.MyObj = New Poleznie("_Call event")
        _Useful_objects0_Call_event0.MyObj.proj = proj : _Useful_objects0_Call_event0.MyObj.obj = _Useful_objects0_Call_event0 : _Useful_objects0_Call_event0.MyObj.VBname = "_Useful_objects0_Call_event0"
        _Useful_objects0_Call_event0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Call_event0.MyObj.MyForm.MyObjs(_Useful_objects0_Call_event0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Call_event0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Text0.MyObj = New Poleznie("_Text")
        _Useful_objects0_Text0.MyObj.proj = proj : _Useful_objects0_Text0.MyObj.obj = _Useful_objects0_Text0 : _Useful_objects0_Text0.MyObj.VBname = "_Useful_objects0_Text0"
        _Useful_objects0_Text0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Text0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Text0.MyObj.MyForm.MyObjs(_Useful_objects0_Text0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Text0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Show_messange0.MyObj = New Poleznie("_Show messange")
        _Useful_objects0_Show_messange0.MyObj.proj = proj : _Useful_objects0_Show_messange0.MyObj.obj = _Useful_objects0_Show_messange0 : _Useful_objects0_Show_messange0.MyObj.VBname = "_Useful_objects0_Show_messange0"
        _Useful_objects0_Show_messange0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs(_Useful_objects0_Show_messange0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Show_messange0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Date0.MyObj = New Poleznie("_Date")
        _Useful_objects0_Date0.MyObj.proj = proj : _Useful_objects0_Date0.MyObj.obj = _Useful_objects0_Date0 : _Useful_objects0_Date0.MyObj.VBname = "_Useful_objects0_Date0"
        _Useful_objects0_Date0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Date0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Date0.MyObj.MyForm.MyObjs(_Useful_objects0_Date0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Date0.MyObj
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Advanced_tools0.MyObj = New Poleznie("_Advanced tools")
        _Useful_objects0_Advanced_tools0.MyObj.proj = proj : _Useful_objects0_Advanced_tools0.MyObj.obj = _Useful_objects0_Advanced_tools0 : _Useful_objects0_Advanced_tools0.MyObj.VBname = "_Useful_objects0_Advanced_tools0"
        _Useful_objects0_Advanced_tools0.MyObj.MyObj.MyForm = _Useful_objects0_Useful_objects0.MyObj
        ReDimsO(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs, 0, 0) : _Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs(_Useful_objects0_Advanced_tools0.MyObj.MyForm.MyObjs.Length - 1) = _Useful_objects0_Advanced_tools0.MyObj
        '----------------------------------------------------------------------------------------------
        '-----------------------привязка к свойствам контейнерных объектов------------------------------------------
        Window10Window10.Controls.Add(Window10Text10)
        ' Controls.Add gives each child a place in Window1's control collection. Nine of Window1's
        ' fifteen children are added this way, and the other six are Path dialog1 and the five
        ' Memory objects.
        Window10Window10.Controls.Add(Window10Text20)
        Window10Window10.Controls.Add(Window10Label10)
        Window10Window10.Controls.Add(Window10Label20)
        Window10Window10.Controls.Add(Window10Button10)
        Window10Window10.Controls.Add(Window10Button20)
        Window10Window10.Controls.Add(Window10Button30)
        Window10Window10.Controls.Add(Window10Progress_bar10)
        ' Label3 is the ninth and last control added. Nothing after this point adds further
        ' controls to Window1.
        Window10Window10.Controls.Add(Window10Label30)
        '----------------------------------------------------------------------------------------------
        Window10Text10.BringToFront()
        ' Each BringToFront call moves its control in front of those raised before it. Among the
        ' controls in Window1.Controls, the final stack therefore runs from Text1 at the back to
        ' Label3 at the front.
        Window10Text20.BringToFront()
        Window10Label10.BringToFront()
        Window10Label20.BringToFront()
        Window10Button10.BringToFront()
        Window10Button20.BringToFront()
        Window10Button30.BringToFront()
        ' Path dialog1 and the five Memory objects are raised in the same sequence as the other
        ' children, in the same order as their owner blocks above, although none of them was added
        ' to Window1.Controls.
        Window10Path_dialog10.BringToFront()
        Window10Memory10.BringToFront()
        Window10Memory20.BringToFront()
        Window10Memory30.BringToFront()
        Window10Memory40.BringToFront()
        Window10Memory50.BringToFront()
        ' Progress_bar10 spans x 4 to 439 on row y 60, and that span covers Button1 (x 104 to 235)
        ' and Button2 (x 236 to 367) on the same row. It is brought to front after both buttons,
        ' so it sits above them whenever it is visible. Moving its call before theirs would put
        ' the buttons on top of the bar.
        Window10Progress_bar10.BringToFront()
        ' Label3 is raised last and ends at the front, but its place matters less than the bar's.
        ' On row y 60 its span starting at x 448 meets neither the bar, Button1 nor Button2.
        Window10Label30.BringToFront()
        '----------------------------------------------------------------------------------------------
        Window10Window10.Props.AllowRunCopies = perevesti("Yes", True)
        Window10Window10.Props.AssociateWithExtensions = perevesti("", True)
        Window10Window10.Props.AutoScrollMinSizeHeight = perevesti("0", True)
        Window10Window10.Props.AutoScrollMinSizeWidth = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionX = perevesti("0", True)
        Window10Window10.Props.AutoScrollPositionY = perevesti("0", True)
        Window10Window10.Props.AutoRun = perevesti("No", True)
        Window10Window10.Props.BackColor = perevesti("Sys", True)
        Window10Window10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Window10.Props.BackgroundImageLayout = perevesti("Tile", True)
        ' CancelButton is given "Nothing" rather than Button2. The Cancel button acts only through
        ' its own Click handler, which calls Close on "Window1.Window1".
        Window10Window10.Props.CancelButton(True) = perevesti("Nothing", True)
        Window10Window10.Props.ControlBox = perevesti("Yes", True)
        Window10Window10.Props.Cursor = perevesti("Default", True)
        Window10Window10.Props.Enabled = perevesti("Yes", True)
        Window10Window10.Props.ForbidClose = perevesti("No", True)
        Window10Window10.Props.ForbidMaximize = perevesti("No", True)
        Window10Window10.Props.ForbidMinimize = perevesti("No", True)
        Window10Window10.Props.ForeColor = perevesti("Black", True)
        Window10Window10.Props.FormBorderStyle = perevesti("Normal", True)
        Window10Window10.Props.Icon = perevesti("Nothing", True)
        Window10Window10.Props.Index = perevesti("0", True)
        ' Window1 is the only form given the full property set and marked as main form; the
        ' _Useful_objects form receives a Name only.
        Window10Window10.Props.MainForm = perevesti("Yes", True)
        Window10Window10.Props.MainMenuStrip(True) = perevesti("Nothing", True)
        Window10Window10.Props.MaximumHeight = perevesti("0", True)
        Window10Window10.Props.MaximumWidth = perevesti("0", True)
        Window10Window10.Props.MinimumHeight = perevesti("0", True)
        Window10Window10.Props.MinimumWidth = perevesti("0", True)
        ' "Window1" is the first part of every unique name the click handlers use, such as
        ' "Window1.Text1", "Window1.Memory3" and "Window1.Window1" for the form itself. Changing
        ' this Name means changing each of those strings in the handlers.
        Window10Window10.Props.Name = perevesti("Window1", True)
        Window10Window10.Props.Opacity = perevesti("100", True)
        Window10Window10.Props.Scroll = perevesti("No", True)
        Window10Window10.Props.ShowIcon = perevesti("Yes", True)
        Window10Window10.Props.ShowInTaskbar = perevesti("Yes", True)
        Window10Window10.Props.ShowInTray = perevesti("No", True)
        ' With specified coordinates, the X and Y set below, both 0, give the window's position.
        Window10Window10.Props.StartPosition = perevesti("specified coordinates", True)
        Window10Window10.Props.TabIndex = perevesti("0", True)
        Window10Window10.Props.TabStop = perevesti("Yes", True)
        Window10Window10.Props.Tag = perevesti("", True)
        Window10Window10.Props.Text = perevesti("File Enumerator", True)
        Window10Window10.Props.ToolTip = perevesti("", True)
        Window10Window10.Props.TopMost = perevesti("No", True)
        Window10Window10.Props.TransparencyKey = perevesti("Nothing", True)

        ' StatusTemp is set directly on the form, not through Props and not through perevesti. It
        ' is the only such plain assignment in Window1's block, and it sits between the property
        ' list and the position and size.
        Window10Window10.StatusTemp = "Normal"
        Window10Window10.Props.X = perevesti("0", True)
        Window10Window10.Props.Y = perevesti("0", True)
        ' Window1 is 503 by 91. The rightmost controls, Button3 (416 + 79) and Text2 (140 + 355),
        ' both end at x 495, leaving 8 pixels to the right edge.
        Window10Window10.Props.Height = perevesti("91", True)
        ' The Start handler changes only the form's Height, from 91 to 119, so Width 503 stays in
        ' force for the whole run.
        Window10Window10.Props.Width = perevesti("503", True)
        Window10Window10.Props.Visible = perevesti("Yes", True)
        ' Height and Width are written a second time after Visible, with the same values as above.
        ' A size change has to go into both pairs, otherwise this later pair overrides the first.
        ' Every control below repeats this pattern.
        Window10Window10.Props.Height = perevesti("91", True)
        Window10Window10.Props.Width = perevesti("503", True)
        '----------------------------------------------------------------------------------------------
        Window10Text10.Props.AllowInput = perevesti("All", True)
        ' Every control on Window1 uses the same Left_top anchor. None is set to follow the right
        ' or bottom edge when the window's size changes, whether the user resizes it or the Start
        ' handler raises its Height to 119.
        Window10Text10.Props.Anchor = perevesti("Left_top", True)
        Window10Text10.Props.BackColor = perevesti("White", True)
        Window10Text10.Props.BorderStyle = perevesti("3d", True)
        Window10Text10.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Text10.Props.Dock = perevesti("Nothing", True)
        Window10Text10.Props.Enabled = perevesti("Yes", True)
        Window10Text10.Props.FontBold = perevesti("No", True)
        ' "segoe ui" at size 9 is repeated on both text boxes, all three labels and all three
        ' buttons. A font change meant for the whole window has to be made in each of those eight
        ' blocks.
        Window10Text10.Props.FontFamily = perevesti("segoe ui", True)
        Window10Text10.Props.FontItalic = perevesti("No", True)
        Window10Text10.Props.FontSize = perevesti("9", True)
        Window10Text10.Props.FontStrikeout = perevesti("No", True)
        Window10Text10.Props.FontUnderline = perevesti("No", True)
        Window10Text10.Props.ForeColor = perevesti("Black", True)
        Window10Text10.Props.HideSelection = perevesti("No", True)
        Window10Text10.Props.Index = perevesti("0", True)
        Window10Text10.Props.MaximumHeight = perevesti("0", True)
        ' 32767 limits how long a path typed into Text1 can be. That text is what the Start
        ' handler passes to Getfiles as the folder to list.
        Window10Text10.Props.MaximumLength = perevesti("32767", True)
        Window10Text10.Props.MaximumWidth = perevesti("0", True)
        Window10Text10.Props.MinimumHeight = perevesti("0", True)
        Window10Text10.Props.MinimumWidth = perevesti("0", True)
        Window10Text10.Props.MultiLine = perevesti("No", True)
        ' The handlers find this box as "Window1.Text1". Start reads its Text as the folder for
        ' Getfiles, and Browse writes the dialog's SelectedPath into it, so a rename here has to
        ' be made in both handlers.
        Window10Text10.Props.Name = perevesti("Text1", True)
        Window10Text10.Props.PasswordChar = perevesti("", True)
        Window10Text10.Props.ReadOnly = perevesti("No", True)
        Window10Text10.Props.ScrollBars = perevesti("No", True)
        Window10Text10.Props.SelectedText = perevesti("", True)
        Window10Text10.Props.SelectionLength = perevesti("0", True)
        Window10Text10.Props.SelectionStart = perevesti("1", True)
        ' Every object in this routine gets TabIndex "0", so no control is given a tab position of
        ' its own here.
        Window10Text10.Props.TabIndex = perevesti("0", True)
        Window10Text10.Props.TabStop = perevesti("Yes", True)
        Window10Text10.Props.Tag = perevesti("", True)
        ' Text1 starts empty. Until the user types a path or picks one with Browse..., a Start
        ' click passes an empty string to Getfiles.
        Window10Text10.Props.Text = perevesti("", True)
        Window10Text10.Props.TextPosition = perevesti("On left", True)
        Window10Text10.Props.ToolTip = perevesti("", True)
        Window10Text10.Props.WordWrap = perevesti("Yes", True)
        ' Text1 starts at x 60, just past Label1, which runs from x 4 with width 51 and so ends at
        ' 55. Text1 ends at 415, one pixel before Button3 at 416.
        Window10Text10.Props.X = perevesti("60", True)
        Window10Text10.Props.Y = perevesti("4", True)
        ' Height 23 is shared by both text boxes, all three labels and the progress bar. The three
        ' buttons are 27 high.
        Window10Text10.Props.Height = perevesti("23", True)
        Window10Text10.Props.Width = perevesti("355", True)
        Window10Text10.Props.Visible = perevesti("Yes", True)
        Window10Text10.Props.Height = perevesti("23", True)
        Window10Text10.Props.Width = perevesti("355", True)
        '----------------------------------------------------------------------------------------------
        Window10Text20.Props.AllowInput = perevesti("All", True)
        Window10Text20.Props.Anchor = perevesti("Left_top", True)
        Window10Text20.Props.BackColor = perevesti("White", True)
        Window10Text20.Props.BorderStyle = perevesti("3d", True)
        Window10Text20.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Text20.Props.Dock = perevesti("Nothing", True)
        Window10Text20.Props.Enabled = perevesti("Yes", True)
        Window10Text20.Props.FontBold = perevesti("No", True)
        Window10Text20.Props.FontFamily = perevesti("segoe ui", True)
        Window10Text20.Props.FontItalic = perevesti("No", True)
        Window10Text20.Props.FontSize = perevesti("9", True)
        Window10Text20.Props.FontStrikeout = perevesti("No", True)
        Window10Text20.Props.FontUnderline = perevesti("No", True)
        Window10Text20.Props.ForeColor = perevesti("Black", True)
        Window10Text20.Props.HideSelection = perevesti("No", True)
        Window10Text20.Props.Index = perevesti("0", True)
        Window10Text20.Props.MaximumHeight = perevesti("0", True)
        Window10Text20.Props.MaximumLength = perevesti("32767", True)
        Window10Text20.Props.MaximumWidth = perevesti("0", True)
        Window10Text20.Props.MinimumHeight = perevesti("0", True)
        Window10Text20.Props.MinimumWidth = perevesti("0", True)
        Window10Text20.Props.MultiLine = perevesti("No", True)
        ' Start reads "Window1.Text2" and copies its Text into Memory5 as the first number, then
        ' adds 1 after each file. With "7" typed here, the first listed file is renamed to 7 plus
        ' its extension, and the second to 8 plus its own.
        Window10Text20.Props.Name = perevesti("Text2", True)
        Window10Text20.Props.PasswordChar = perevesti("", True)
        Window10Text20.Props.ReadOnly = perevesti("No", True)
        Window10Text20.Props.ScrollBars = perevesti("No", True)
        Window10Text20.Props.SelectedText = perevesti("", True)
        Window10Text20.Props.SelectionLength = perevesti("0", True)
        Window10Text20.Props.SelectionStart = perevesti("1", True)
        Window10Text20.Props.TabIndex = perevesti("0", True)
        Window10Text20.Props.TabStop = perevesti("Yes", True)
        Window10Text20.Props.Tag = perevesti("", True)
        ' Text2 sits beside the label "Number which to start:" and begins empty; nothing here puts
        ' a default number in it.
        Window10Text20.Props.Text = perevesti("", True)
        Window10Text20.Props.TextPosition = perevesti("On left", True)
        Window10Text20.Props.ToolTip = perevesti("", True)
        Window10Text20.Props.WordWrap = perevesti("Yes", True)
        ' Text2 starts at x 140, past Label2, which runs from x 4 with width 131 and so ends at
        ' 135. Both text boxes end at x 495.
        Window10Text20.Props.X = perevesti("140", True)
        ' The rows start at y 4, 32 and 60, each 28 below the last. Start moves the buttons to 88,
        ' one more step of 28, and grows the window by the same 28, from 91 to 119.
        Window10Text20.Props.Y = perevesti("32", True)
        Window10Text20.Props.Height = perevesti("23", True)
        Window10Text20.Props.Width = perevesti("355", True)
        Window10Text20.Props.Visible = perevesti("Yes", True)
        Window10Text20.Props.Height = perevesti("23", True)
        Window10Text20.Props.Width = perevesti("355", True)
        '----------------------------------------------------------------------------------------------
        Window10Label10.Props.Anchor = perevesti("Left_top", True)
        Window10Label10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label10.Props.BackColor = perevesti("Sys", True)
        Window10Label10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label10.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label10.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Label10.Props.Cursor = perevesti("Default", True)
        Window10Label10.Props.Dock = perevesti("Nothing", True)
        Window10Label10.Props.Enabled = perevesti("Yes", True)
        Window10Label10.Props.FontBold = perevesti("No", True)
        Window10Label10.Props.FontFamily = perevesti("segoe ui", True)
        Window10Label10.Props.FontItalic = perevesti("No", True)
        Window10Label10.Props.FontSize = perevesti("9", True)
        Window10Label10.Props.FontStrikeout = perevesti("No", True)
        Window10Label10.Props.FontUnderline = perevesti("No", True)
        Window10Label10.Props.ForeColor = perevesti("Black", True)
        Window10Label10.Props.Image = perevesti("Nothing", True)
        Window10Label10.Props.ImageAlign = perevesti("Center", True)
        Window10Label10.Props.Index = perevesti("0", True)
        Window10Label10.Props.MaximumHeight = perevesti("0", True)
        Window10Label10.Props.MaximumWidth = perevesti("0", True)
        Window10Label10.Props.MinimumHeight = perevesti("0", True)
        Window10Label10.Props.MinimumWidth = perevesti("0", True)
        ' Of the three labels, only Label3 is looked up by the click handlers. Label1 and Label2
        ' keep the text set in this routine.
        Window10Label10.Props.Name = perevesti("Label1", True)
        Window10Label10.Props.PaddingBottom = perevesti("0", True)
        Window10Label10.Props.PaddingLeft = perevesti("0", True)
        Window10Label10.Props.PaddingRight = perevesti("0", True)
        Window10Label10.Props.PaddingTop = perevesti("0", True)
        Window10Label10.Props.TabIndex = perevesti("0", True)
        Window10Label10.Props.TabStop = perevesti("Yes", True)
        Window10Label10.Props.Tag = perevesti("", True)
        ' "Path:" labels Text1, which shares its row at y 4 and holds the folder that Start lists.
        Window10Label10.Props.Text = perevesti("Path:", True)
        Window10Label10.Props.TextAlign = perevesti("center", True)
        Window10Label10.Props.ToolTip = perevesti("", True)
        Window10Label10.Props.X = perevesti("4", True)
        Window10Label10.Props.Y = perevesti("4", True)
        Window10Label10.Props.Height = perevesti("23", True)
        Window10Label10.Props.Width = perevesti("51", True)
        Window10Label10.Props.Visible = perevesti("Yes", True)
        Window10Label10.Props.Height = perevesti("23", True)
        Window10Label10.Props.Width = perevesti("51", True)
        '----------------------------------------------------------------------------------------------
        Window10Label20.Props.Anchor = perevesti("Left_top", True)
        Window10Label20.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label20.Props.BackColor = perevesti("Sys", True)
        Window10Label20.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label20.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label20.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label20.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Label20.Props.Cursor = perevesti("Default", True)
        Window10Label20.Props.Dock = perevesti("Nothing", True)
        Window10Label20.Props.Enabled = perevesti("Yes", True)
        Window10Label20.Props.FontBold = perevesti("No", True)
        Window10Label20.Props.FontFamily = perevesti("segoe ui", True)
        Window10Label20.Props.FontItalic = perevesti("No", True)
        Window10Label20.Props.FontSize = perevesti("9", True)
        Window10Label20.Props.FontStrikeout = perevesti("No", True)
        Window10Label20.Props.FontUnderline = perevesti("No", True)
        Window10Label20.Props.ForeColor = perevesti("Black", True)
        Window10Label20.Props.Image = perevesti("Nothing", True)
        Window10Label20.Props.ImageAlign = perevesti("Center", True)
        Window10Label20.Props.Index = perevesti("0", True)
        Window10Label20.Props.MaximumHeight = perevesti("0", True)
        Window10Label20.Props.MaximumWidth = perevesti("0", True)
        Window10Label20.Props.MinimumHeight = perevesti("0", True)
        Window10Label20.Props.MinimumWidth = perevesti("0", True)
        Window10Label20.Props.Name = perevesti("Label2", True)
        Window10Label20.Props.PaddingBottom = perevesti("0", True)
        Window10Label20.Props.PaddingLeft = perevesti("0", True)
        Window10Label20.Props.PaddingRight = perevesti("0", True)
        Window10Label20.Props.PaddingTop = perevesti("0", True)
        Window10Label20.Props.TabIndex = perevesti("0", True)
        Window10Label20.Props.TabStop = perevesti("Yes", True)
        Window10Label20.Props.Tag = perevesti("", True)
        Window10Label20.Props.Text = perevesti("Number which to start:", True)
        Window10Label20.Props.TextAlign = perevesti("center", True)
        Window10Label20.Props.ToolTip = perevesti("", True)
        Window10Label20.Props.X = perevesti("4", True)
        Window10Label20.Props.Y = perevesti("32", True)
        Window10Label20.Props.Height = perevesti("23", True)
        Window10Label20.Props.Width = perevesti("131", True)
        Window10Label20.Props.Visible = perevesti("Yes", True)
        Window10Label20.Props.Height = perevesti("23", True)
        Window10Label20.Props.Width = perevesti("131", True)
        '----------------------------------------------------------------------------------------------
        Window10Button10.Props.Anchor = perevesti("Left_top", True)
        Window10Button10.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Button10.Props.BackColor = perevesti("Nothing", True)
        Window10Button10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Button10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Button10.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Button10.Props.Cursor = perevesti("Default", True)
        Window10Button10.Props.Dock = perevesti("Nothing", True)
        Window10Button10.Props.Enabled = perevesti("Yes", True)
        Window10Button10.Props.FlatStyle = perevesti("Default", True)
        Window10Button10.Props.FontBold = perevesti("No", True)
        Window10Button10.Props.FontFamily = perevesti("segoe ui", True)
        Window10Button10.Props.FontItalic = perevesti("No", True)
        Window10Button10.Props.FontSize = perevesti("9", True)
        Window10Button10.Props.FontStrikeout = perevesti("No", True)
        Window10Button10.Props.FontUnderline = perevesti("No", True)
        Window10Button10.Props.ForeColor = perevesti("Black", True)
        Window10Button10.Props.Image = perevesti("Nothing", True)
        Window10Button10.Props.ImageAlign = perevesti("Center", True)
        Window10Button10.Props.Index = perevesti("0", True)
        Window10Button10.Props.MaximumHeight = perevesti("0", True)
        Window10Button10.Props.MaximumWidth = perevesti("0", True)
        Window10Button10.Props.MinimumHeight = perevesti("0", True)
        Window10Button10.Props.MinimumWidth = perevesti("0", True)
        ' Button1 is the Start button, handled by Window10Button10_Click, which runs the rename
        ' batch. That handler also looks up "Window1.Button1" to move this same button, so the
        ' Name must keep matching that string.
        Window10Button10.Props.Name = perevesti("Button1", True)
        Window10Button10.Props.PaddingBottom = perevesti("0", True)
        Window10Button10.Props.PaddingLeft = perevesti("0", True)
        Window10Button10.Props.PaddingRight = perevesti("0", True)
        Window10Button10.Props.PaddingTop = perevesti("0", True)
        Window10Button10.Props.TabIndex = perevesti("0", True)
        Window10Button10.Props.TabStop = perevesti("Yes", True)
        Window10Button10.Props.Tag = perevesti("", True)
        Window10Button10.Props.Text = perevesti("Start", True)
        Window10Button10.Props.TextAlign = perevesti("center", True)
        Window10Button10.Props.TextImageRelation = perevesti("Overlay", True)
        Window10Button10.Props.ToolTip = perevesti("", True)
        ' Start (x 104 to 235) and Cancel (x 236 to 367) sit side by side on row y 60. The
        ' progress bar and Label3 use the same row.
        Window10Button10.Props.X = perevesti("104", True)
        ' Start moves this button to y 88. Its bottom edge then goes from 87 to 115 while the
        ' window's Height goes from 91 to 119, keeping the same 4-pixel gap.
        Window10Button10.Props.Y = perevesti("60", True)
        Window10Button10.Props.Height = perevesti("27", True)
        Window10Button10.Props.Width = perevesti("131", True)
        ' Button1 stays visible throughout: during a batch it moves down rather than being hidden.
        ' The handler never moves it back to 60.
        Window10Button10.Props.Visible = perevesti("Yes", True)
        Window10Button10.Props.Height = perevesti("27", True)
        Window10Button10.Props.Width = perevesti("131", True)
        '----------------------------------------------------------------------------------------------
        Window10Button20.Props.Anchor = perevesti("Left_top", True)
        Window10Button20.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Button20.Props.BackColor = perevesti("Nothing", True)
        Window10Button20.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Button20.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Button20.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Button20.Props.Cursor = perevesti("Default", True)
        Window10Button20.Props.Dock = perevesti("Nothing", True)
        Window10Button20.Props.Enabled = perevesti("Yes", True)
        Window10Button20.Props.FlatStyle = perevesti("Default", True)
        Window10Button20.Props.FontBold = perevesti("No", True)
        Window10Button20.Props.FontFamily = perevesti("segoe ui", True)
        Window10Button20.Props.FontItalic = perevesti("No", True)
        Window10Button20.Props.FontSize = perevesti("9", True)
        Window10Button20.Props.FontStrikeout = perevesti("No", True)
        Window10Button20.Props.FontUnderline = perevesti("No", True)
        Window10Button20.Props.ForeColor = perevesti("Black", True)
        Window10Button20.Props.Image = perevesti("Nothing", True)
        Window10Button20.Props.ImageAlign = perevesti("Center", True)
        Window10Button20.Props.Index = perevesti("0", True)
        Window10Button20.Props.MaximumHeight = perevesti("0", True)
        Window10Button20.Props.MaximumWidth = perevesti("0", True)
        Window10Button20.Props.MinimumHeight = perevesti("0", True)
        Window10Button20.Props.MinimumWidth = perevesti("0", True)
        ' Start looks up "Window1.Button2" and moves it to y 88 together with Button1. Its own
        ' Click handler closes Window1.
        Window10Button20.Props.Name = perevesti("Button2", True)
        Window10Button20.Props.PaddingBottom = perevesti("0", True)
        Window10Button20.Props.PaddingLeft = perevesti("0", True)
        Window10Button20.Props.PaddingRight = perevesti("0", True)
        Window10Button20.Props.PaddingTop = perevesti("0", True)
        Window10Button20.Props.TabIndex = perevesti("0", True)
        Window10Button20.Props.TabStop = perevesti("Yes", True)
        Window10Button20.Props.Tag = perevesti("", True)
        Window10Button20.Props.Text = perevesti("Cancel", True)
        Window10Button20.Props.TextAlign = perevesti("center", True)
        Window10Button20.Props.TextImageRelation = perevesti("Overlay", True)
        Window10Button20.Props.ToolTip = perevesti("", True)
        Window10Button20.Props.X = perevesti("236", True)
        ' Both buttons share y 60 here and both receive 88 from Start, so they stay on one row
        ' before and after a batch.
        Window10Button20.Props.Y = perevesti("60", True)
        Window10Button20.Props.Height = perevesti("27", True)
        Window10Button20.Props.Width = perevesti("131", True)
        Window10Button20.Props.Visible = perevesti("Yes", True)
        Window10Button20.Props.Height = perevesti("27", True)
        Window10Button20.Props.Width = perevesti("131", True)
        '----------------------------------------------------------------------------------------------
        Window10Button30.Props.Anchor = perevesti("Left_top", True)
        Window10Button30.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Button30.Props.BackColor = perevesti("Nothing", True)
        Window10Button30.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Button30.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Button30.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Button30.Props.Cursor = perevesti("Default", True)
        Window10Button30.Props.Dock = perevesti("Nothing", True)
        Window10Button30.Props.Enabled = perevesti("Yes", True)
        Window10Button30.Props.FlatStyle = perevesti("Default", True)
        Window10Button30.Props.FontBold = perevesti("No", True)
        Window10Button30.Props.FontFamily = perevesti("segoe ui", True)
        Window10Button30.Props.FontItalic = perevesti("No", True)
        Window10Button30.Props.FontSize = perevesti("9", True)
        Window10Button30.Props.FontStrikeout = perevesti("No", True)
        Window10Button30.Props.FontUnderline = perevesti("No", True)
        Window10Button30.Props.ForeColor = perevesti("Black", True)
        Window10Button30.Props.Image = perevesti("Nothing", True)
        Window10Button30.Props.ImageAlign = perevesti("Center", True)
        Window10Button30.Props.Index = perevesti("0", True)
        Window10Button30.Props.MaximumHeight = perevesti("0", True)
        Window10Button30.Props.MaximumWidth = perevesti("0", True)
        Window10Button30.Props.MinimumHeight = perevesti("0", True)
        Window10Button30.Props.MinimumWidth = perevesti("0", True)
        ' Button3 is handled by Window10Button30_Click, which opens Path dialog1. No handler looks
        ' Button3 up by name.
        Window10Button30.Props.Name = perevesti("Button3", True)
        Window10Button30.Props.PaddingBottom = perevesti("0", True)
        Window10Button30.Props.PaddingLeft = perevesti("0", True)
        Window10Button30.Props.PaddingRight = perevesti("0", True)
        Window10Button30.Props.PaddingTop = perevesti("0", True)
        Window10Button30.Props.TabIndex = perevesti("0", True)
        Window10Button30.Props.TabStop = perevesti("Yes", True)
        Window10Button30.Props.Tag = perevesti("", True)
        Window10Button30.Props.Text = perevesti("Browse...", True)
        Window10Button30.Props.TextAlign = perevesti("center", True)
        Window10Button30.Props.TextImageRelation = perevesti("Overlay", True)
        Window10Button30.Props.ToolTip = perevesti("", True)
        ' Browse... sits at x 416 to 495 on the first row, directly right of Text1, and is 27 high
        ' against the text box's 23.
        Window10Button30.Props.X = perevesti("416", True)
        ' Y 4 lines the top of Browse... up with Text1 and Label1. Its bottom at 31 sits just
        ' above the second row at 32.
        Window10Button30.Props.Y = perevesti("4", True)
        Window10Button30.Props.Height = perevesti("27", True)
        Window10Button30.Props.Width = perevesti("79", True)
        Window10Button30.Props.Visible = perevesti("Yes", True)
        Window10Button30.Props.Height = perevesti("27", True)
        Window10Button30.Props.Width = perevesti("79", True)
        '----------------------------------------------------------------------------------------------
        Window10Path_dialog10.Props.Description = perevesti("", True)
        Window10Path_dialog10.Props.Index = perevesti("0", True)
        ' The Browse handler finds the dialog as "Window1.Path dialog1" and calls Showdialog. It
        ' reads SelectedPath, which starts as "" here, only when the result is "Yes".
        Window10Path_dialog10.Props.Name = perevesti("Path dialog1", True)
        Window10Path_dialog10.Props.SelectedPath = perevesti("", True)
        Window10Path_dialog10.Props.Tag = perevesti("", True)
        Window10Path_dialog10.Props.X = perevesti("4", True)
        Window10Path_dialog10.Props.Y = perevesti("4", True)
        '----------------------------------------------------------------------------------------------
        Window10Memory10.Props.Enabled = perevesti("Yes", True)
        Window10Memory10.Props.Index = perevesti("0", True)
        ' Memory1 is refilled at the start of every Start click from Getfiles on Text1's path. A
        ' second click therefore rebuilds the list rather than continuing the old one.
        Window10Memory10.Props.Name = perevesti("Memory1", True)
        Window10Memory10.Props.Tag = perevesti("", True)
        Window10Memory10.Props.X = perevesti("8", True)
        Window10Memory10.Props.Y = perevesti("8", True)
        ' Memory1 starts with an empty Value, as do Memory2 to Memory5, and all five are enabled
        ' from the start.
        Window10Memory10.Props.Value = perevesti("", True)
        '----------------------------------------------------------------------------------------------
        Window10Memory20.Props.Enabled = perevesti("Yes", True)
        Window10Memory20.Props.Index = perevesti("0", True)
        ' Memory2 receives the entry count from Splitcount once per click and is not changed
        ' inside the loop. It serves both as the loop's upper bound and as the divisor of the
        ' progress formula.
        Window10Memory20.Props.Name = perevesti("Memory2", True)
        Window10Memory20.Props.Tag = perevesti("", True)
        Window10Memory20.Props.X = perevesti("12", True)
        Window10Memory20.Props.Y = perevesti("12", True)
        Window10Memory20.Props.Value = perevesti("", True)
        '----------------------------------------------------------------------------------------------
        Window10Memory30.Props.Enabled = perevesti("Yes", True)
        Window10Memory30.Props.Index = perevesti("0", True)
        ' Memory3 is set to 1 at the start of each Start click and raised by 1 at the end of each
        ' pass, so the loop stops once it reaches the count plus 1. With 8 files, the last pass
        ' shows 100 * 8 / 8 = 100.
        Window10Memory30.Props.Name = perevesti("Memory3", True)
        Window10Memory30.Props.Tag = perevesti("", True)
        Window10Memory30.Props.X = perevesti("16", True)
        Window10Memory30.Props.Y = perevesti("12", True)
        Window10Memory30.Props.Value = perevesti("", True)
        '----------------------------------------------------------------------------------------------
        Window10Memory40.Props.Enabled = perevesti("Yes", True)
        Window10Memory40.Props.Index = perevesti("0", True)
        ' Memory4 is overwritten at the top of each pass with the current entry. Every Existfile,
        ' Existpath and Rename call in that pass builds its path from it, with ".tag", ".auth" or
        ' "+" added for the companion items.
        Window10Memory40.Props.Name = perevesti("Memory4", True)
        Window10Memory40.Props.Tag = perevesti("", True)
        Window10Memory40.Props.X = perevesti("20", True)
        Window10Memory40.Props.Y = perevesti("12", True)
        Window10Memory40.Props.Value = perevesti("", True)
        '----------------------------------------------------------------------------------------------
        Window10Memory50.Props.Enabled = perevesti("Yes", True)
        Window10Memory50.Props.Index = perevesti("0", True)
        ' Memory5 starts from Text2's text and is raised once per file, so it ends one past the
        ' last number used. With a start of 10 and 4 files, the names use 10 to 13 and Memory5
        ' ends at 14; the next click reloads it from Text2.
        Window10Memory50.Props.Name = perevesti("Memory5", True)
        Window10Memory50.Props.Tag = perevesti("", True)
        Window10Memory50.Props.X = perevesti("24", True)
        Window10Memory50.Props.Y = perevesti("12", True)
        Window10Memory50.Props.Value = perevesti("", True)
        '----------------------------------------------------------------------------------------------
        Window10Progress_bar10.Props.Anchor = perevesti("Left_top", True)
        Window10Progress_bar10.Props.BackColor = perevesti("Sys", True)
        Window10Progress_bar10.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Progress_bar10.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Progress_bar10.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Progress_bar10.Props.Cursor = perevesti("Default", True)
        Window10Progress_bar10.Props.Dock = perevesti("Nothing", True)
        Window10Progress_bar10.Props.Enabled = perevesti("Yes", True)
        Window10Progress_bar10.Props.Index = perevesti("0", True)
        ' The marquee speed only comes into play with a marquee style, and the style set for this
        ' bar is blocks.
        Window10Progress_bar10.Props.MarqueeAnimationSpeed = perevesti("100", True)
        ' Maximum 100 matches the factor in the Start handler's 100 * index / count. That value
        ' peaks at exactly 100 on the last pass, because the index never exceeds the count inside
        ' the loop, so a different Maximum would need that factor changed too.
        Window10Progress_bar10.Props.Maximum = perevesti("100", True)
        Window10Progress_bar10.Props.MaximumHeight = perevesti("0", True)
        Window10Progress_bar10.Props.MaximumWidth = perevesti("0", True)
        ' Minimum 0 and Maximum 100 are set before Value, which is the last line of this block, so
        ' Value 0 is assigned into a range that already exists. Keep Value inside 0 to 100 when
        ' changing these limits.
        Window10Progress_bar10.Props.Minimum = perevesti("0", True)
        Window10Progress_bar10.Props.MinimumHeight = perevesti("0", True)
        Window10Progress_bar10.Props.MinimumWidth = perevesti("0", True)
        ' Start looks up "Window1.Progress bar1" to show it, to set its Value after each file and
        ' to reset it to 0 at the end. Label3's percentage is read back from this Value.
        Window10Progress_bar10.Props.Name = perevesti("Progress bar1", True)
        Window10Progress_bar10.Props.RightToLeftLayout = perevesti("No", True)
        ' A step of 10 is a tenth of the 0 to 100 range, so ten steps take the bar from empty to
        ' full.
        Window10Progress_bar10.Props.StepProgress = perevesti("10", True)
        Window10Progress_bar10.Props.StyleProgress = perevesti("blocks", True)
        Window10Progress_bar10.Props.TabIndex = perevesti("0", True)
        Window10Progress_bar10.Props.TabStop = perevesti("Yes", True)
        Window10Progress_bar10.Props.Tag = perevesti("", True)
        Window10Progress_bar10.Props.ToolTip = perevesti("", True)
        Window10Progress_bar10.Props.X = perevesti("4", True)
        ' Row 60 holds the bar and the two buttons only until Start runs. The handler moves the
        ' buttons to 88 in the same click that makes the bar visible, so during a batch the bar
        ' and the buttons no longer overlap.
        Window10Progress_bar10.Props.Y = perevesti("60", True)
        Window10Progress_bar10.Props.Height = perevesti("23", True)
        Window10Progress_bar10.Props.Width = perevesti("435", True)
        ' The bar and Label3 both start hidden. Label3's starting text "0%" matches the bar's
        ' starting Value of 0.
        Window10Progress_bar10.Props.Visible = perevesti("No", True)
        Window10Progress_bar10.Props.Height = perevesti("23", True)
        Window10Progress_bar10.Props.Width = perevesti("435", True)
        ' Value is set after the second Height and Width, so this block ends with Value, while the
        ' other visible controls end with the size pair.
        Window10Progress_bar10.Props.Value = perevesti("0", True)
        '----------------------------------------------------------------------------------------------
        Window10Label30.Props.Anchor = perevesti("Left_top", True)
        Window10Label30.Props.AutoEllipsis = perevesti("Yes", True)
        Window10Label30.Props.BackColor = perevesti("Sys", True)
        Window10Label30.Props.BackgroundImage = perevesti("Nothing", True)
        Window10Label30.Props.BackgroundImageLayout = perevesti("Tile", True)
        Window10Label30.Props.BorderStyle = perevesti("Nothing", True)
        Window10Label30.Props.ContextMenuStrip(True) = perevesti("Nothing", True)
        Window10Label30.Props.Cursor = perevesti("Default", True)
        Window10Label30.Props.Dock = perevesti("Nothing", True)
        Window10Label30.Props.Enabled = perevesti("Yes", True)
        Window10Label30.Props.FontBold = perevesti("No", True)
        Window10Label30.Props.FontFamily = perevesti("segoe ui", True)
        Window10Label30.Props.FontItalic = perevesti("No", True)
        Window10Label30.Props.FontSize = perevesti("9", True)
        Window10Label30.Props.FontStrikeout = perevesti("No", True)
        Window10Label30.Props.FontUnderline = perevesti("No", True)
        Window10Label30.Props.ForeColor = perevesti("Black", True)
        Window10Label30.Props.Image = perevesti("Nothing", True)
        Window10Label30.Props.ImageAlign = perevesti("Center", True)
        Window10Label30.Props.Index = perevesti("0", True)
        Window10Label30.Props.MaximumHeight = perevesti("0", True)
        Window10Label30.Props.MaximumWidth = perevesti("0", True)
        Window10Label30.Props.MinimumHeight = perevesti("0", True)
        Window10Label30.Props.MinimumWidth = perevesti("0", True)
        ' Start looks up "Window1.Label3" to show it, writes the rounded percentage followed by
        ' "%" after each file, and writes "0%" when the batch ends.
        Window10Label30.Props.Name = perevesti("Label3", True)
        Window10Label30.Props.PaddingBottom = perevesti("0", True)
        Window10Label30.Props.PaddingLeft = perevesti("0", True)
        Window10Label30.Props.PaddingRight = perevesti("0", True)
        Window10Label30.Props.PaddingTop = perevesti("0", True)
        Window10Label30.Props.TabIndex = perevesti("0", True)
        Window10Label30.Props.TabStop = perevesti("Yes", True)
        Window10Label30.Props.Tag = perevesti("", True)
        ' With AutoEllipsis on, text wider than the 43-pixel label is cut with an ellipsis, so
        ' every percentage shown here has to fit that width.
        Window10Label30.Props.Text = perevesti("0%", True)
        Window10Label30.Props.TextAlign = perevesti("center", True)
        Window10Label30.Props.ToolTip = perevesti("", True)
        ' Label3 sits at x 448 to 491, 9 pixels right of the progress bar's end at 439, on the
        ' same row y 60.
        Window10Label30.Props.X = perevesti("448", True)
        Window10Label30.Props.Y = perevesti("60", True)
        Window10Label30.Props.Height = perevesti("23", True)
        Window10Label30.Props.Width = perevesti("43", True)
        ' Start sets Label3's Visible to "Yes", and no handler hides it again. After the first
        ' batch, the label and the bar both stay on screen.
        Window10Label30.Props.Visible = perevesti("No", True)
        Window10Label30.Props.Height = perevesti("23", True)
        Window10Label30.Props.Width = perevesti("43", True)
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Useful_objects0.Props.Name = "_Useful objects"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Screen0.Props.Name = "_Screen"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Files_and_paths0.Props.Name = "_Files and paths"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Interrupts0.Props.Name = "_Interrupts"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_System0.Props.Name = "_System"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Registry0.Props.Name = "_Registry"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Call_event0.Props.Name = "_Call event"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Text0.Props.Name = "_Text"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Show_messange0.Props.Name = "_Show messange"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Date0.Props.Name = "_Date"
        '----------------------------------------------------------------------------------------------
        _Useful_objects0_Advanced_tools0.Props.Name = "_Advanced tools"
        '----------------------------------------------------------------------------------------------
        'форма загрузки
        Window10Window10.Load()
        ' Window1 is loaded before any of its children. The children load in the same order used
        ' for BringToFront and RaiseCreate, and every Load here runs while isINITIALIZATED is
        ' still True.
        Window10Text10.Load()
        ' Each control's properties, set above, are already in place when its Load call runs,
        ' because every Load comes after the whole property section.
        Window10Text20.Load()
        Window10Label10.Load()
        Window10Label20.Load()
        Window10Button10.Load()
        Window10Button20.Load()
        Window10Button30.Load()
        ' Path dialog1 and the five Memory objects are loaded the same way as the visible
        ' controls, even though they are not in Window1.Controls.
        Window10Path_dialog10.Load()
        Window10Memory10.Load()
        Window10Memory20.Load()
        Window10Memory30.Load()
        Window10Memory40.Load()
        Window10Memory50.Load()
        ' The bar loads with Visible already "No" and Value 0, so it starts out hidden and empty.
        Window10Progress_bar10.Load()
        ' Label3's Load ends the load sequence. The next step fills the working array and clears
        ' isINITIALIZATED.
        Window10Label30.Load()
        '----------------------------------------------------------------------------------------------
        'на этом этапе все загруженные объекты переносим в рабочий массив
        RunProj.GetAllObjects() : RunProj.isINITIALIZATED = False
        'вызов сообщений о создании обьектов
        Window10Text10.RaiseCreate()
        ' Create notifications go child by child, in the same order as the Load calls. Window1's
        ' own notification is raised last, after all fifteen of its children. All of them fire
        ' after RunProj.GetAllObjects, so the working array is already filled when the first one
        ' fires. The _Useful_objects form and its ten Poleznie objects get neither Load nor
        ' RaiseCreate in this routine.
        Window10Text20.RaiseCreate()
        Window10Label10.RaiseCreate()
        Window10Label20.RaiseCreate()
        Window10Button10.RaiseCreate()
        Window10Button20.RaiseCreate()
        Window10Button30.RaiseCreate()
        ' Path dialog1 gets its create notification in sequence with the others, even though it is
        ' never shown on the form.
        Window10Path_dialog10.RaiseCreate()
        Window10Memory10.RaiseCreate()
        Window10Memory20.RaiseCreate()
        Window10Memory30.RaiseCreate()
        Window10Memory40.RaiseCreate()
        Window10Memory50.RaiseCreate()
        Window10Progress_bar10.RaiseCreate()
        ' Label3's notification is the last of the children's; only Window1's own notification
        ' comes after it.
        Window10Label30.RaiseCreate()
        '-------------------------------------------------------------------
        'запуск основнойформы
        Window10Window10.RaiseCreate()
    End Sub
End Module
