Imports System.Collections.Concurrent
Imports System.Collections.ObjectModel
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Microsoft.VisualBasic.ApplicationServices

''' <summary>
''' Drives the program as a user does: on one UI thread, since its default forms belong to the
''' thread that made them; clicks and keys through the controls' own events; each dialog that
''' opens answered in turn.
''' </summary>
Public Module UI

    Private Const Hidden As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Instance
    Private ReadOnly _work As New BlockingCollection(Of Action)
    Private _thread As Thread

    ''' <summary>
    ''' The folder of a test's own files, made anew.
    ''' </summary>
    Public ReadOnly Property Scratch As String
        Get
            Dim folder As String = Path.Combine(Path.GetTempPath, "dffp-tests", Guid.NewGuid.ToString("N"))
            Directory.CreateDirectory(folder)
            Return folder
        End Get
    End Property

    ''' <summary>
    ''' Runs action on the UI thread, the program started there first, and waits for it.
    ''' </summary>
    Public Sub Run(action As Action)
        SyncLock _work
            If _thread Is Nothing Then
                _thread = New Thread(Sub()
                                         For Each a As Action In _work.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub) With {.IsBackground = True}
                _thread.SetApartmentState(ApartmentState.STA)
                _thread.Start()
                _work.Add(AddressOf Start)
            End If
        End SyncLock
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            _work.Add(Sub()
                          Try
                              action()
                          Catch ex As Exception
                              failure = ExceptionDispatchInfo.Capture(ex)
                          Finally
                              done.Set()
                          End Try
                      End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' The program's own start: My.Application's Startup, its main form, and Main's Load, on the
    ''' settings of a first run. Links open through an explorer that writes them to Opened.
    ''' </summary>
    Private Sub Start()
        ' Mono resets only the values it has read, and keeps them only when they are saved.
        Dim loaded As String = My.Settings.key
        My.Settings.Reset()
        My.Settings.Save()
        Dim bin As String = Scratch
        File.WriteAllText(Path.Combine(bin, "explorer"), "#!/bin/sh" & vbLf & "echo ""$1"" >> " & Path.Combine(bin, "opened") & vbLf)
        Shell("chmod +x " & Path.Combine(bin, "explorer"), AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", bin & ":" & Environment.GetEnvironmentVariable("PATH"))
        _opened = Path.Combine(bin, "opened")

        Dim app As WindowsFormsApplicationBase = My.Application
        GetType(WindowsFormsApplicationBase).GetMethod("OnStartup", Hidden).Invoke(app, {New StartupEventArgs(New ReadOnlyCollection(Of String)({}))})
        GetType(WindowsFormsApplicationBase).GetMethod("OnCreateMainForm", Hidden).Invoke(app, Nothing)
        ' tDS weighs the running exe, which here is the test runner: StartTests weighs App.exe.
        Main.tDS.Stop()
        Main.Show()
    End Sub

    Private _opened As String

    ''' <summary>
    ''' What OpenRes has opened since the last call, a link a line.
    ''' </summary>
    Public Function Opened() As String()
        Pump(Function() File.Exists(_opened))
        Thread.Sleep(200)
        Dim links() As String = File.ReadAllLines(_opened)
        File.Delete(_opened)
        Return links
    End Function

    ''' <summary>
    ''' Pumps the UI thread's messages until done is true; ten seconds at most.
    ''' </summary>
    Public Sub Pump(done As Func(Of Boolean))
        Dim limit As Date = Now.AddSeconds(10)
        Do Until done()
            If Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ''' <summary>
    ''' Clicks a control, or chooses a menu item as its menu reports it.
    ''' </summary>
    Public Sub Click(target As Object)
        If TypeOf target Is ToolStripItem Then
            Dim item As ToolStripItem = target
            item.Owner.GetType().GetMethod("OnItemClicked", Hidden).Invoke(item.Owner, {New ToolStripItemClickedEventArgs(item)})
            ' An item of a drop-down reports itself to the item that owns the drop-down.
            If item.OwnerItem IsNot Nothing Then item.PerformClick()
        Else
            target.GetType().GetMethod("OnClick", Hidden).Invoke(target, {EventArgs.Empty})
        End If
    End Sub

    Public Sub Press(form As Form, key As Keys)
        GetType(Control).GetMethod("OnKeyDown", Hidden).Invoke(form, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>
    ''' Runs action; each dialog that opens meanwhile is handed to the next answer: a
    ''' DialogResult closes it with that result; a String is typed into its text box, or a file
    ''' dialog's file name, and accepted; an Action(Of Form) works it and closes it. Returns what
    ''' each dialog said: a message box's message, else the form's Name.
    ''' </summary>
    Public Function Answering(action As Action, ParamArray answers() As Object) As List(Of String)
        Dim said As New List(Of String)
        Dim open As New HashSet(Of Form)
        Using t As New Windows.Forms.Timer With {.Interval = 50}
            AddHandler t.Tick,
                Sub()
                    open.RemoveWhere(Function(o) Not o.Visible)
                    ' Only the dialog on top is answered: one that opens another waits for it.
                    Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(o) o.Modal AndAlso o.Visible)
                    If f Is Nothing OrElse Not open.Add(f) Then Exit Sub
                    Dim message As FieldInfo = f.GetType().GetField("msgbox_text", Hidden)
                    said.Add(If(message Is Nothing, f.Name, message.GetValue(f)))
                    Dim answer As Object = If(said.Count > answers.Length, DialogResult.Cancel, answers(said.Count - 1))
                    If TypeOf answer Is Action(Of Form) Then
                        f.DialogResult = DialogResult.None
                        DirectCast(answer, Action(Of Form))(f)
                        If f.DialogResult = DialogResult.None Then f.DialogResult = DialogResult.Cancel
                    ElseIf TypeOf answer Is String Then
                        ' An input box's text box, or a file dialog's empty file name box.
                        Dim box As Control = f.Controls.OfType(Of TextBox).FirstOrDefault
                        If box Is Nothing Then box = f.Controls.OfType(Of ComboBox).First(Function(c) c.Text.Length = 0)
                        box.Text = answer
                        f.AcceptButton.PerformClick()
                    Else
                        f.DialogResult = answer
                    End If
                End Sub
            t.Start()
            action()
        End Using
        Return said
    End Function

    ''' <summary>
    ''' Writes text into folder\name, making the folders, and gives the file that modified time,
    ''' which Mono reports as its creation time too.
    ''' </summary>
    Public Function Put(folder As String, name As String, text As String, Optional year As Integer = 2020) As String
        Dim file As String = Path.Combine(folder, name)
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
        IO.File.SetLastWriteTime(file, New Date(year, 1, 1))
        Return file
    End Function

    ''' <summary>
    ''' A tree with two duplicate groups of different sizes, files of one size but different
    ''' content, a unique file, two empty files and an empty folder.
    ''' </summary>
    Public Function Tree() As String
        Dim root As String = Scratch
        Put(root, "a/x.txt", New String("x"c, 20000), 2021)
        Put(root, "b/x-copy.txt", New String("x"c, 20000), 2022)
        Put(root, "b/deeper/x2.txt", New String("x"c, 20000), 2020)
        Put(root, "a/y.bin", New String("y"c, 100))
        Put(root, "cc/y.bin", New String("y"c, 100))
        Put(root, "a/z1.dat", New String("z"c, 100))
        Put(root, "cc/z2.dat", New String("w"c, 100))
        Put(root, "a/u.txt", New String("u"c, 50))
        Put(root, "a/e1.txt", "")
        Put(root, "cc/e2.txt", "")
        Directory.CreateDirectory(Path.Combine(root, "d"))
        Return root
    End Function

    ''' <summary>
    ''' Searches root as a user does: root chosen in FFSelector, all sizes and types ticked, then
    ''' Find. Result, when it opens, goes to inResult; later dialogs to the other answers.
    ''' </summary>
    Public Function Search(root As String, inResult As Action(Of Form), ParamArray answers() As Object) As List(Of String)
        Main.lbFF.Items.Clear()
        FFSelector.AddPaths({root})
        Main.cbSA.Checked = True
        Main.cbTA.Checked = True
        Main.cbTS.Checked = False
        Main.cbTE.Checked = False
        Return Answering(Sub() Click(Main.lFind), {CObj(inResult)}.Concat(answers).ToArray)
    End Function

    ''' <summary>
    ''' Result's rows, in order, as "key, path below root, checked".
    ''' </summary>
    Public Function Rows(root As String) As List(Of String)
        Return Result.tlv.Items.Cast(Of ListViewItem).Select(Function(i) CStr(i.Tag("key") & " " & i.Tag("path").Substring(root.Length + 1) & If(i.Checked, " x", ""))).ToList
    End Function

End Module
