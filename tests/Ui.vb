Imports System.Reflection
Imports System.Threading
Imports Bat编辑器Net2

''' <summary>
''' Drives the program's forms as the program joins them: default instances, a bat.xml in the
''' working folder, the notice stand-in serving a folder on loopback, dialogs answered from the UI
''' thread.
''' </summary>
Public Module Ui
    Public ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "batnet2-tests-" & Process.GetCurrentProcess().Id)
    Public ReadOnly Site As String = Path.Combine(Work, "site")
    Public ReadOnly Page As String = Path.Combine(Site, "bbs", "thread-2865-1-1.html")
    Public ReadOnly Opened As String = Path.Combine(Work, "opened.txt")
    Private Started As Boolean

    Public Const Library As String = "<batlist><battype title=""文件操作""><bat title=""列目录"" dos=""dir"" i=""显示目录[crlf]第二行"" o=""/s：子目录||/b：只显示名称||"" MainE=""true"" MainText=""C:\"" oEt=""true"" /><bat title=""清屏"" dos=""cls"" i=""清除屏幕"" o="""" MainE=""false"" MainText="""" oEt=""false"" /></battype><battype title=""系统命令""><bat title=""暂停"" dos=""pause"" i=""暂停"" o="""" MainE=""False"" MainText="""" oEt=""false"" /></battype></batlist>"

    ''' <summary>Working folder, notice stand-in and browser stand-in, once for the run.</summary>
    Public Sub Setup()
        If Started Then Return
        Started = True
        Directory.CreateDirectory(Path.GetDirectoryName(Page))
        Directory.SetCurrentDirectory(Work)
        File.Copy(Path.Combine(Root(), "stubs", "site", "bbs", "thread-2865-1-1.html"), Page, True)
        Dim Port As Integer = 18000 + Process.GetCurrentProcess().Id Mod 1000
        Dim Server As New Thread(Sub() NoticeServer.NoticeServer.Main({Site, Port.ToString()}))
        Server.IsBackground = True
        Server.Start()
        System.Net.WebRequest.DefaultWebProxy = New System.Net.WebProxy("http://127.0.0.1:" & Port)
        ' The browser stand-in for the tests writes the address it was given to a file.
        Dim Browser As String = Path.Combine(Work, "iexplore.exe")
        File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "echo ""$1"" >> '" & Opened & "'" & vbLf)
        Process.Start("chmod", "+x " & Browser).WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Work & ":" & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    Public Function Root() As String
        Dim Dir As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(Dir, "README.md"))
            Dir = Path.GetDirectoryName(Dir.TrimEnd("/"c))
        Loop
        Return Dir
    End Function

    ''' <summary>Writes bat.xml, shows Form1 as the program does and waits for its tree.</summary>
    Public Function Open(Optional ByVal Xml As String = Library) As Form1
        Setup()
        If Xml Is Nothing Then File.Delete(XmlPathName) Else File.WriteAllText(XmlPathName, Xml)
        Dim f As Form1 = Global.Bat编辑器Net2.My.MyProject.Forms.Form1
        f.Show()
        WaitFor(Function() f.TVDosList.Nodes.Count > 0 OrElse f.IsDisposed)
        Return f
    End Function

    Public Sub Close(ByVal f As Form)
        If Not f.IsDisposed Then f.Close()
        Pump(50)
    End Sub

    Public Sub Pump(ByVal ms As Integer)
        Dim Until As DateTime = DateTime.Now.AddMilliseconds(ms)
        Do While DateTime.Now < Until
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    Public Sub WaitFor(ByVal Done As Func(Of Boolean), Optional ByVal ms As Integer = 15000)
        Dim Until As DateTime = DateTime.Now.AddMilliseconds(ms)
        Do Until Done()
            If DateTime.Now > Until Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(5)
        Loop
    End Sub

    ''' <summary>
    ''' Runs Act, answering each modal dialog it opens in turn with the next of Answers, and
    ''' returns the texts those dialogs showed.
    ''' </summary>
    Public Function Answer(ByVal Act As Action, ByVal ParamArray Answers As Action(Of Form)()) As List(Of String)
        Dim Seen As New List(Of String)
        Dim Before As New List(Of Form)
        For Each f As Form In Application.OpenForms
            Before.Add(f)
        Next
        Dim Tick As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler Tick.Tick, Sub()
                                  For Each f As Form In Application.OpenForms
                                      If Not Before.Contains(f) AndAlso f.Modal AndAlso Seen.Count < Answers.Length Then
                                          Seen.Add(Texts(f))
                                          Before.Add(f)
                                          Answers(Seen.Count - 1)(f)
                                          Exit For
                                      End If
                                  Next
                              End Sub
        Tick.Start()
        Try
            Act()
        Finally
            Tick.Dispose()
        End Try
        Return Seen
    End Function

    ''' <summary>The text a dialog shows: its title and its string fields.</summary>
    Private Function Texts(ByVal f As Form) As String
        Dim s As String = f.Text
        For Each Field As FieldInfo In f.GetType().GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If Field.FieldType Is GetType(String) Then s &= "|" & CStr(Field.GetValue(f))
        Next
        Return s
    End Function

    ''' <summary>An answer that closes a message box or dialog with the given result.</summary>
    Public Function Reply(ByVal Result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = Result
    End Function

    ''' <summary>An answer that types a path into a file dialog and accepts it.</summary>
    Public Function Pick(ByVal FileName As String) As Action(Of Form)
        Return Sub(d)
                   d.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
                   CType(d.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>An answer that presses OK in a font or colour dialog.</summary>
    Public Function Accept() As Action(Of Form)
        Return Sub(d) d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
    End Function

    ''' <summary>Raises a protected On... event method of a control, as a user's input does.</summary>
    Public Sub Raise(ByVal c As Object, ByVal Name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub

    Public Function Node(ByVal f As Form1, ByVal Category As Integer, Optional ByVal Command As Integer = -1) As TreeNode
        Dim n As TreeNode = f.TVDosList.Nodes(Category)
        If Command < 0 Then Return n
        n.Expand()
        Return n.Nodes(Command)
    End Function

    ''' <summary>A mouse event at the middle of a tree node.</summary>
    Public Function At(ByVal n As TreeNode, ByVal Button As MouseButtons, Optional ByVal Clicks As Integer = 1) As MouseEventArgs
        Return New MouseEventArgs(Button, Clicks, n.Bounds.X + n.Bounds.Width \ 2, n.Bounds.Y + n.Bounds.Height \ 2, 0)
    End Function
End Module
