Imports System.Collections.Concurrent
Imports System.IO
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Text
Imports System.Threading
Imports DamageSimulator.My

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread of their own, since the default form instances belong
''' to the thread that made them. Modal windows that open meanwhile are answered from a timer on
''' that thread.
''' </summary>
Friend Module Ui
    Public ReadOnly ShiftJis As Encoding = Encoding.GetEncoding("Shift_JIS")
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                For Each act In Work.GetConsumingEnumerable()
                                    act()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs act on the forms' thread. Each modal window that opens meanwhile is handed to answer,
    ''' or closed when there is none. Returns "caption:message" of each such window.
    ''' </summary>
    Public Function Run(act As Action, Optional answer As Action(Of Form) = Nothing) As List(Of String)
        Dim seen As New List(Of String)
        Dim err As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            Work.Add(Sub()
                         Dim answered As New HashSet(Of Form)
                         Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
                         AddHandler timer.Tick,
                             Sub()
                                 ' Only the topmost modal window is answered, so one opened
                                 ' inside another's Load is answered first.
                                 Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
                                 If f Is Nothing OrElse Not answered.Add(f) Then Return
                                 timer.Stop()
                                 ' Mono's message box keeps its text in this field.
                                 Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                                 seen.Add(f.Text & ":" & CStr(text?.GetValue(f)))
                                 Try
                                     If answer Is Nothing Then f.Close() Else answer(f)
                                 Catch ex As Exception
                                     err = If(err, ExceptionDispatchInfo.Capture(ex))
                                     f.Close()
                                 End Try
                                 timer.Start()
                             End Sub
                         timer.Start()
                         Try
                             act()
                         Catch ex As Exception
                             err = If(err, ExceptionDispatchInfo.Capture(ex))
                         Finally
                             timer.Dispose()
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        err?.Throw()
        Return seen
    End Function

    ''' <summary>The program's own main window; only on the forms' thread.</summary>
    Public ReadOnly Property Main As DamageSimulator.Frm_Main
        Get
            Return MyProject.Forms.Frm_Main
        End Get
    End Property

    ''' <summary>
    ''' Starts the program afresh in a new working directory holding the given setting.ini and
    ''' member_info.list (Nothing: the file is missing), and returns what Load reported.
    ''' </summary>
    Public Function Start(Optional settingIni As String = Nothing, Optional memberList As String = Nothing) As List(Of String)
        Dim dir = Path.Combine(Path.GetTempPath(), "DamageSimulator.Tests", Guid.NewGuid().ToString())
        Directory.CreateDirectory(dir)
        If settingIni IsNot Nothing Then File.WriteAllText(Path.Combine(dir, "setting.ini"), settingIni, ShiftJis)
        If memberList IsNot Nothing Then File.WriteAllText(Path.Combine(dir, "member_info.list"), memberList, ShiftJis)
        Environment.CurrentDirectory = dir
        Return Restart()
    End Function

    ''' <summary>Closes the main window without its Closing handler (which ends the process) and
    ''' opens a new one in the same working directory.</summary>
    Public Function Restart() As List(Of String)
        Return Run(Sub()
                       MyProject.Forms.Frm_Main = Nothing
                       Main.Show()
                   End Sub)
    End Function

    ''' <summary>Answers the main window's file dialog as a user does in Mono's: types the path and
    ''' presses Open/Save. Any other window, such as a message box, is closed.</summary>
    Public Function Choose(file As String) As Action(Of Form)
        Return Sub(f)
                   Dim field = Function(d As FileDialog, name As String) GetType(FileDialog).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(d)
                   Dim dialog = {Main.OpenFileDialog, CType(Main.SaveFileDialog, FileDialog)}.FirstOrDefault(Function(d) field(d, "form") Is f)
                   If dialog Is Nothing Then f.Close() : Return
                   CType(field(dialog, "fileNameComboBox"), ComboBox).Text = file
                   CType(field(dialog, "openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>Raises the box's KeyPress for one typed character; True when the box takes it.</summary>
    Public Function Takes(box As TextBox, key As Char) As Boolean
        Dim e As New KeyPressEventArgs(key)
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
        Return Not e.Handled
    End Function

    ''' <summary>Puts text in box and moves the focus on to following, as a user leaving it does.</summary>
    Public Sub Leave(box As TextBox, text As String, following As Control)
        box.Focus()
        box.Text = text
        following.Focus()
        Application.DoEvents()
    End Sub

    ''' <summary>The text of every box and list of the team, by control name.</summary>
    Public Function Team() As Dictionary(Of String, String)
        Return Boxes(Main).Where(Function(c) c IsNot Main.Txt_Result).ToDictionary(Function(c) c.Name, Function(c) c.Text)
    End Function

    ''' <summary>Gives every box and list of the team a value of its own, other than the default.</summary>
    Public Sub Scramble()
        Dim n = 0
        For Each c In Boxes(Main).OfType(Of ComboBox)()
            n += 1
            c.SelectedIndex = n Mod c.Items.Count
        Next
        For Each c In Boxes(Main).OfType(Of TextBox)().Where(Function(t) t IsNot Main.Txt_Result)
            n += 1
            c.Text = CStr(n)
        Next
    End Sub

    Private Iterator Function Boxes(parent As Control) As IEnumerable(Of Control)
        For Each c As Control In parent.Controls
            If TypeOf c Is TextBox OrElse TypeOf c Is ComboBox Then Yield c
            For Each inner In Boxes(c)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>The rows of a program file as read back in Shift_JIS.</summary>
    Public Function Rows(file As String) As String()
        Return IO.File.ReadAllLines(file, ShiftJis)
    End Function
End Module
