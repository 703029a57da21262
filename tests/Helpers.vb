Imports System.Reflection
Imports System.Threading

' Tests share the stand-in's settings and boards, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Drives the programs' forms as a user would, under Xvfb, with the dio_tc stand-in.</summary>
Public Module Helpers
    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic

    ''' <summary>Sets the stand-in's boards, input pattern, ADC counts and trace for the next calls.</summary>
    Public Sub Setting(name As String, value As String)
        Environment.SetEnvironmentVariable("DIO_TC_" & name, value)
    End Sub

    ''' <summary>Shows the form as the program's start does, and lets its Load run.</summary>
    Public Function Start(Of T As Form)(form As T) As T
        form.Show()
        Pump(50)
        Return form
    End Function

    ''' <summary>Starts the form on these boards and claims the first listed, as the Use button does.</summary>
    Public Function Registered(Of T As {Form, New})(boards As String) As T
        Setting("BOARDS", boards)
        Dim form = Start(New T())
        Ctl(Of Button)(form, "btnRegister").PerformClick()
        Return form
    End Function

    ''' <summary>Runs the message loop, so timers tick and the stand-in's callbacks reach the form.</summary>
    Public Sub Pump(ms As Integer)
        Dim until As Date = Date.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Thread.Sleep(5)
        Loop While Date.Now < until
    End Sub

    Public Function Ctl(Of T As Control)(form As Form, name As String) As T
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A private field or a designer component (Timer, ImageList) of the form.</summary>
    Public Function Member(form As Object, name As String) As Object
        Dim p As PropertyInfo = form.GetType().GetProperty(name, Flags)
        If p IsNot Nothing Then Return p.GetValue(form, Nothing)
        Return form.GetType().GetField(name, Flags).GetValue(form)
    End Function

    ''' <summary>Raises a control's event the way a user's action does, e.g. "OnSelectionChangeCommitted".</summary>
    Public Sub Raise(c As Control, onEvent As String, Optional args As EventArgs = Nothing)
        Dim a As EventArgs = If(args, EventArgs.Empty)
        c.GetType().GetMethod(onEvent, Flags, Nothing, {a.GetType()}, Nothing).Invoke(c, {a})
    End Sub

    ''' <summary>The stand-in's trace of the calls that action makes, one line a call.</summary>
    Public Function Traced(action As Action) As String()
        Dim file As String = IO.Path.GetTempFileName()
        Setting("TRACE", file)
        Try
            action()
        Finally
            Setting("TRACE", Nothing)
        End Try
        Dim lines = IO.File.ReadAllLines(file)
        IO.File.Delete(file)
        Return lines.Select(Function(l) l.Replace("dio_tc: ", "")).ToArray()
    End Function

    ''' <summary>Picks an item as a user does: the index changes and the commit event follows.</summary>
    Public Sub Choose(combo As ComboBox, index As Integer)
        combo.SelectedIndex = index
        Raise(combo, "OnSelectionChangeCommitted")
    End Sub

    ''' <summary>Runs action and returns the text of the message box it shows, closing that box.</summary>
    Public Function MessageOf(action As Action) As String
        Dim text As String = Nothing
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler closer.Tick,
            Sub()
                For Each f As Form In Application.OpenForms
                    If f.Modal Then
                        text = f.Text & " " & String.Join(" ", f.GetType().GetFields(Flags).
                            Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.GetValue(f)))
                        f.Close()
                        closer.Stop()
                        Exit For
                    End If
                Next
            End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return text
    End Function
End Module
