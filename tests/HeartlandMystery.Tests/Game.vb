<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives frmMain as a player does: the controls' own Click handlers, the form's own methods and
''' fields, and message boxes closed as they open.
''' </summary>
Module Game
    Private Const ALL As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic
    Public ReadOnly Characters() As String = {"Amy", "Georgie", "Lou", "Tim", "Ty", "Jack"}

    Function Open() As frmMain
        Dim f As New frmMain()
        f.WindowState = FormWindowState.Normal
        f.Size = New Size(1200, 900)
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Ctl(f As Control, name As String) As Control
        Return f.Controls(name)
    End Function

    ''' <summary>Raises the control's Click event, as a mouse click does.</summary>
    Sub Click(c As Control)
        GetType(Control).GetMethod("OnClick", ALL).Invoke(c, {EventArgs.Empty})
    End Sub

    Function GetField(f As frmMain, name As String) As Object
        Return GetType(frmMain).GetField(name, ALL).GetValue(f)
    End Function

    Sub SetField(f As frmMain, name As String, value As Object)
        GetType(frmMain).GetField(name, ALL).SetValue(f, value)
    End Sub

    Function Timer1(f As frmMain) As Timer
        Return CType(GetType(frmMain).GetProperty("Timer1", ALL).GetValue(f), Timer)
    End Function

    Function CallMethod(f As frmMain, name As String, ParamArray args() As Object) As Object
        Return GetType(frmMain).GetMethod(name, ALL).Invoke(f, args)
    End Function

    ''' <summary>Runs the action and closes each message box it opens; returns their texts.</summary>
    Function Boxes(action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               For Each o As Form In Application.OpenForms.Cast(Of Form).ToList()
                                   If Not TypeOf o Is frmMain Then
                                       texts.Add(String.Join(" ", From fi In o.GetType().GetFields(ALL) Where fi.FieldType Is GetType(String) Select CStr(fi.GetValue(o))).Trim())
                                       o.Close()
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Stop()
        Return texts
    End Function

    ''' <summary>Pumps events until the condition holds or the seconds run out.</summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        Dim tmeEnd As Date = Date.Now.AddSeconds(seconds)
        Do Until condition() OrElse Date.Now > tmeEnd
            Application.DoEvents()
        Loop
        Return condition()
    End Function

    ''' <summary>
    ''' New Game, then each character as a person (named "P" and the character), not playing, or
    ''' left to the computer, then Continue. Returns the message boxes' texts.
    ''' </summary>
    Function Setup(f As frmMain, persons() As String, Optional notPlaying() As String = Nothing) As List(Of String)
        Click(Ctl(f, "imgNewGame"))
        For Each c In persons
            Click(Ctl(f, "PS" & c & "P"))
            Ctl(f, "PS" & c & "T").Text = "P" & c
        Next
        For Each c In If(notPlaying, {})
            Click(Ctl(f, "PS" & c & "NP"))
        Next
        Return Boxes(Sub() Click(Ctl(f, "imgPSContinue")))
    End Function

    ''' <summary>A game with the board up: the persons given, the rest of the characters as given.</summary>
    Function Board(persons() As String, Optional notPlaying() As String = Nothing) As frmMain
        Dim f = Open()
        Setup(f, persons, notPlaying)
        If persons.Length = 1 Then Click(Ctl(f, "lblOnePlayerGameStart"))
        Return f
    End Function

    Function Table(f As frmMain, name As String) As DataTable
        Return CType(GetField(f, name), DataTable)
    End Function

    Function Player(f As frmMain, number As Integer) As DataRow
        Return Table(f, "tblP").Select("PlayerNumber=" & number)(0)
    End Function

    Function Square(f As frmMain, x As Integer, y As Integer) As Control
        Return Ctl(f, "BOARD_X" & x & "_Y" & y)
    End Function

    Function River(f As frmMain, place As String, x As Integer, y As Integer) As Integer
        Return CInt(CallMethod(f, "GetRiverData", place, x, y))
    End Function

    ''' <summary>Puts player 1 on square (x, y) or in a place, with a roll to use.</summary>
    Sub PutPlayer1(f As frmMain, x As Integer, y As Integer, location As String, roll As Integer)
        Dim r = Player(f, 1)
        r("X") = x : r("Y") = y : r("Location") = location
        SetField(f, "intPlayerDiceRoll", roll)
        SetField(f, "blnPlayerIsMoving", True)
    End Sub
End Module
