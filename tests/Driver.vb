' Drives the real forms: a fresh stand-in for each test, and modal screens and message boxes
' handed, as they open, to the handlers that a test gives in order.
Imports System.Reflection

Public MustInherit Class WmsTest
    Implements IDisposable
    Private Shared ReadOnly Dir As String = AppDomain.CurrentDomain.BaseDirectory
    Private Shared Server As Process

    ' The stand-in listens on the port that ConfigWebService.txt names.
    Protected Sub New()
        Dim port As Integer = New Uri(IO.File.ReadAllLines(IO.Path.Combine(Dir, "ConfigWebService.txt"))(0).Trim()).Port
        Server = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(Dir, "WmsStandIn.exe") & """ " & port & " """ &
                               IO.Path.Combine(IO.Path.GetTempPath(), "wms-test-" & port & ".db") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Server.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Disposed here, on their own thread, with the message screens they keep: Mono's finalizer
        ' of a shown form can crash the run or hang its end.
        For Each f As Form In Application.OpenForms.Cast(Of Form).Concat(Driver.Seen).ToArray()
            For Each field As FieldInfo In f.GetType().GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
                If GetType(Form).IsAssignableFrom(field.FieldType) Then DirectCast(field.GetValue(f), Form)?.Dispose()
            Next
            f.Dispose()
        Next
        Driver.Seen.Clear()
        Server.Kill()
        Server.WaitForExit()
    End Sub

    ' The session that a login with this user name fills, as LP_frmLogin fills it.
    Protected Shared Function Login(Optional ByVal user As String = "admin") As WebReference.Session
        Dim row As DataRow = New WebReference.Business_Layer().CheckUser(user, If(user = "admin", "81DC9BDB52D04DC20036DBD8313ED055", "674F3C2C1A8A6F90461E8A66FB5550BA")).Tables(0).Rows(0)
        Return New WebReference.Session With {.Branch_ID = 1, .Userindex = row("user_index"), .Username = row("userName"),
            .UserFullName = row("userFullName"), .Group_index = row("group_index"), .GroupUser_Index = row("group_index"),
            .Status_id = row("status_id"), .Department_Index = row("Department_Index"), .Host_Name = "test"}
    End Function

    ' The menus' pending counts, as the stand-in gives them.
    Protected Shared Function Counts() As String()
        Return New WebReference.Business_Layer().GetPendingJob_Sharp(Login())
    End Function

    ' The stock of an SKU at a location, as frmCheckStock's location tab lists it.
    Protected Shared Function Stock(ByVal location As String, ByVal sku As String) As Double
        Return New WebReference.Business_Layer().CheckStock_By_Location_SKU(Login(), location).Tables(0).Rows.Cast(Of DataRow) _
            .Where(Function(r) r("SKU_ID") = sku).Sum(Function(r) CDbl(r("Qty_Bal")))
    End Function

    ' A form shown as its caller shows it, without blocking the test.
    Protected Shared Function Open(Of T As Form)(ByVal f As T) As T
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ' Runs act; each screen or message that opens meanwhile goes to the next handler. A screen that
    ' no handler is left for, a handler's failure, or a run over a minute fails the test.
    Protected Shared Sub Drive(ByVal act As Action, ByVal ParamArray handlers() As Action(Of Form))
        Dim d As New Driver(handlers)
        d.Run(act)
    End Sub

    ' A handler for a screen of type T.
    Protected Shared Function [On](Of T As Form)(ByVal handler As Action(Of T)) As Action(Of Form)
        Return Sub(f As Form)
                   Assert.True(TypeOf f Is T, "expected " & GetType(T).Name & ", got " & Driver.Describe(f))
                   handler(DirectCast(f, T))
               End Sub
    End Function

    ' A handler for a message (LP_frmMsgAlert, LP_frmMsgAlert_V2, MsgBox) whose text holds expected; it presses OK.
    Protected Shared Function Message(ByVal expected As String) As Action(Of Form)
        Return Sub(f As Form)
                   Assert.Contains(expected, Driver.Describe(f))
                   Answer(f, True)
               End Sub
    End Function

    ' A handler for a question (LP_frmMsgConfirm, LP_frmMsgConfirm_Location or a Yes/No MsgBox) whose text holds expected.
    Protected Shared Function Question(ByVal expected As String, ByVal yes As Boolean) As Action(Of Form)
        Return Sub(f As Form)
                   Assert.Contains(expected, Driver.Describe(f))
                   Answer(f, yes)
               End Sub
    End Function

    Private Shared Sub Answer(ByVal f As Form, ByVal yes As Boolean)
        Dim names() As String = If(yes, {"btnOK", "btnYes", "btnConfirm", "OK", "Yes", "&Yes", "ใช่", "ตกลง"}, {"btnNo", "btnCancel", "No", "&No", "ไม่ใช่", "ยกเลิก"})
        Dim b As Button = Driver.All(f).OfType(Of Button).FirstOrDefault(Function(c) names.Contains(c.Name) OrElse names.Contains(c.Text))
        If b Is Nothing Then f.Close() Else b.PerformClick()
    End Sub

    ' A private control of a screen, by its name.
    Protected Shared Function Ctl(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Const flags As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        Dim p As PropertyInfo = f.GetType().GetProperty(name, flags)
        Return DirectCast(If(p IsNot Nothing, p.GetValue(f), f.GetType().GetField(name, flags).GetValue(f)), T)
    End Function

    Protected Shared Sub Click(ByVal f As Form, ByVal name As String)
        Ctl(Of Button)(f, name).PerformClick()
    End Sub

    ' Enter pressed in a box (KeyPress, as the screens' AccessKey reads it).
    Protected Shared Sub Enter(ByVal c As Control, Optional ByVal text As String = Nothing)
        If text IsNot Nothing Then c.Text = text
        GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyPressEventArgs(ChrW(13))})
    End Sub

    ' Enter as a KeyDown (AccessKeyEnt).
    Protected Shared Sub EnterDown(ByVal c As Control, Optional ByVal text As String = Nothing)
        If text IsNot Nothing Then c.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {New KeyEventArgs(Keys.Enter)})
    End Sub
End Class

Friend Class Driver
    Private Shared ReadOnly Active As New Stack(Of Driver)
    Friend Shared ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Handlers As Queue(Of Action(Of Form))
    Private ReadOnly Handled As New HashSet(Of Form)
    Private ReadOnly Errors As New List(Of String)
    Private WithEvents Clock As New Timer With {.Interval = 50}
    Private Started As DateTime

    Sub New(ByVal list() As Action(Of Form))
        Handlers = New Queue(Of Action(Of Form))(list)
    End Sub

    Sub Run(ByVal act As Action)
        For Each f As Form In Application.OpenForms
            If f.Visible Then Handled.Add(f)
        Next
        Active.Push(Me)
        Started = DateTime.Now
        Clock.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            Clock.Stop()
            Active.Pop()
        End Try
        Assert.True(Errors.Count = 0, String.Join(Environment.NewLine, Errors))
        Assert.True(Handlers.Count = 0, Handlers.Count & " screen(s) expected did not open")
    End Sub

    Private Sub Clock_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Clock.Tick
        If Active.Peek() IsNot Me Then Exit Sub
        Handled.RemoveWhere(Function(f) Not f.Visible OrElse f.IsDisposed)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            Seen.Add(f)
            If Not f.Visible OrElse Handled.Contains(f) Then Continue For
            Handled.Add(f)
            ' A message form shown again right after it closed (no tick between) counts as a new screen.
            AddHandler f.VisibleChanged, Sub() If Not f.Visible Then Handled.Remove(f)
            If Handlers.Count = 0 OrElse (DateTime.Now - Started).TotalSeconds > 60 Then
                Errors.Add("unexpected screen: " & Describe(f))
                f.Close()
            Else
                Dim h As Action(Of Form) = Handlers.Dequeue()
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 h(f)
                                             Catch ex As Exception
                                                 Errors.Add(Describe(f) & ": " & ex.Message)
                                                 f.Close()
                                             End Try
                                         End Sub))
            End If
        Next
    End Sub

    Shared Function All(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(All(x)))
    End Function

    ' The screen's type with the texts it shows.
    Shared Function Describe(ByVal f As Form) As String
        Dim field As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim texts As IEnumerable(Of String) = All(f).OfType(Of Label).Select(Function(l) l.Text)
        If field IsNot Nothing Then texts = texts.Concat({CStr(field.GetValue(f))})
        Return f.GetType().Name & " " & f.Text & ": " & String.Join(" | ", texts)
    End Function
End Class
