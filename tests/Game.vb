Imports System.IO
Imports System.Reflection

''' <summary>
''' Makes a Form1 as the program does (constructor and Form1_Load, from the folder that holds
''' images/ and sound/), stops its timer, and reaches its private members by name.
''' </summary>
Module Game
    Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    Function NewGame() As Form1
        Directory.SetCurrentDirectory(Path.GetDirectoryName(GetType(Game).Assembly.Location))
        Dim f As New Form1()
        Run(f, "Form1_Load", f, EventArgs.Empty)
        Timer1(f).Enabled = False
        Return f
    End Function

    ''' <summary>Starts a new run of the stage at the clock given, as the File menu does.</summary>
    Function NewPlay(Optional stage As Integer = 1, Optional time As Integer = 300) As Form1
        Dim f = NewGame()
        Run(f, "InitData1_1")
        f.m_Back_No = stage
        f.m_GameTime = time
        Return f
    End Function

    Function Member(f As Form1, name As String) As Object
        Dim fi = GetType(Form1).GetField(name, Flags)
        If fi IsNot Nothing Then Return fi.GetValue(f)
        Return GetType(Form1).GetProperty(name, Flags).GetValue(f)
    End Function

    Sub SetMember(f As Form1, name As String, value As Object)
        GetType(Form1).GetField(name, Flags).SetValue(f, value)
    End Sub

    Function Timer1(f As Form1) As Timer
        Return Member(f, "Timer1")
    End Function

    Function Item(f As Form1, name As String) As ToolStripMenuItem
        Return Member(f, name & "ToolStripMenuItem")
    End Function

    Sub Run(f As Form1, name As String, ParamArray args() As Object)
        GetType(Form1).GetMethod(name, Flags).Invoke(f, args)
    End Sub

    Sub Tick(f As Form1, Optional n As Integer = 1)
        For i = 1 To n
            Run(f, "Timer1_Tick", f, EventArgs.Empty)
        Next
    End Sub

    Sub Press(f As Form1, key As Keys)
        Run(f, "Form1_KeyDown", f, New KeyEventArgs(key))
    End Sub

    Sub Release(f As Form1, key As Keys)
        Run(f, "Form1_KeyUp", f, New KeyEventArgs(key))
    End Sub

    ''' <summary>Ticks the menu item as a click does (CheckOnClick) and raises its Click.</summary>
    Sub Choose(f As Form1, name As String)
        Item(f, name).PerformClick()
    End Sub

    Function ActiveShots(f As Form1, first As Integer, last As Integer) As Integer
        Return Enumerable.Range(first, last - first + 1).Count(Function(a) f.ch_Jiki1_1_Shot1_1_Active(a) = 1)
    End Function
End Module
