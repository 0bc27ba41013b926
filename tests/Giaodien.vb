Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Each test runs on a thread of its own, so the default form instances are new, in a working folder
''' freshly laid out by layout.sh. Dialogs that block are answered by a script of steps that a
''' Windows Forms timer runs; every message box is closed and its text kept in ThongBao.
''' </summary>
Public Module Giaodien
    Public ReadOnly Goc As String = TimGoc()
    Public ThongBao As New List(Of String)
    Public Const Tuan As String = "C:\tkh19\data\jalmetec09122026.f35"
    Public Const Chung As String = "C:\tkh19\chung\chung.mdb"

    Private Function TimGoc() As String
        Dim d = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "layout.sh"))
            d = Path.GetDirectoryName(d.TrimEnd("/"c))
        Loop
        Environment.SetEnvironmentVariable("PATH", Path.Combine(d, "stubs") + ":" + Environment.GetEnvironmentVariable("PATH"))
        Return d
    End Function

    Public Sub Chay(than As Action)
        Dim thumuc = Path.Combine(Path.GetTempPath(), "jalmetec-" + Guid.NewGuid().ToString("N"))
        Process.Start("sh", """" + Path.Combine(Goc, "layout.sh") + """ """ + thumuc + """").WaitForExit()
        Environment.CurrentDirectory = thumuc
        ThongBao.Clear()
        Dim loi As ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    than()
                                Catch ex As Exception
                                    loi = ExceptionDispatchInfo.Capture(ex)
                                End Try
                                ' Disposed here on their own thread, not later by the finalizer.
                                Dim cac = My.Forms
                                For Each fi In cac.GetType().GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance)
                                    Dim f = TryCast(fi.GetValue(cac), Form)
                                    If f IsNot Nothing Then f.Dispose()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If loi IsNot Nothing Then loi.Throw()
    End Sub

    Public Class Buoc
        Public Ten As String
        Public Lam As Action(Of Form)
    End Class

    ''' <summary>A step: what to do once a form of that Name (or title) is shown.</summary>
    Public Function B(ten As String, lam As Action(Of Form)) As Buoc
        Return New Buoc With {.Ten = ten, .Lam = lam}
    End Function

    ''' <summary>Runs mo, which blocks on a dialog, while the steps act on the forms as they open.</summary>
    Public Sub Kichban(mo As Action, ParamArray buoc() As Buoc)
        Dim hang As New Queue(Of Buoc)(buoc)
        Dim het = DateTime.Now.AddSeconds(60)
        Dim dadong As New HashSet(Of Form)
        Dim loi As ExceptionDispatchInfo = Nothing
        Dim dongho As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler dongho.Tick,
            Sub()
                Dim mo_ = Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Visible).ToList()
                Dim hop = mo_.FirstOrDefault(Function(x) x.GetType().Name = "MessageBoxForm")
                If hop IsNot Nothing Then
                    ThongBao.Add(CStr(hop.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(hop)))
                    hop.Close()
                ElseIf DateTime.Now > het Then
                    ' Posted too: closing a form can open another dialog (a field's validation).
                    For Each f In mo_.Where(Function(x) dadong.Add(x))
                        f.BeginInvoke(Sub() f.Close())
                    Next
                ElseIf hang.Count > 0 Then
                    Dim f = mo_.LastOrDefault(Function(x) x.Name = hang.Peek().Ten OrElse x.Text = hang.Peek().Ten)
                    ' Posted, not run in the tick: a timer does not tick again while its handler runs.
                    If f IsNot Nothing Then
                        Dim b = hang.Dequeue()
                        f.BeginInvoke(Sub()
                                          Try
                                              b.Lam(f)
                                          Catch ex As Exception
                                              If loi Is Nothing Then loi = ExceptionDispatchInfo.Capture(ex)
                                              het = DateTime.Now
                                          End Try
                                      End Sub)
                    End If
                End If
            End Sub
        dongho.Start()
        Try
            mo()
        Finally
            dongho.Stop()
            dongho.Dispose()
        End Try
        If loi IsNot Nothing Then loi.Throw()
        Assert.True(hang.Count = 0, "Chưa tới bước: " + String.Join(", ", hang.Select(Function(x) x.Ten)) + "; thông báo: " + String.Join(" / ", ThongBao))
    End Sub

    ''' <summary>A click as the user makes it: the button takes the focus first.</summary>
    Public Sub Bam(nut As Button)
        nut.Focus()
        nut.PerformClick()
    End Sub

    ''' <summary>Opens the main window and goes through batdau with its shipped values.</summary>
    Public Sub Khoidong()
        Kichban(Sub() My.Forms.Chinh.Show(), B("batdau", Sub(f) My.Forms.batdau.Btieptuc.PerformClick()))
    End Sub

    ''' <summary>The text of a file that a started program writes, once it is there.</summary>
    Public Function ChoTep(tep As String) As String
        For i = 1 To 50
            If File.Exists(tep) Then Exit For
            Thread.Sleep(100)
        Next
        Return File.ReadAllText(tep)
    End Function

    Public Function Doc(tep As String, sql As String) As DataTable
        Dim bang As New DataTable
        Using cn As New SqliteConnection("Data Source=" + tep), da As New SqliteDataAdapter(sql, cn)
            da.Fill(bang)
        End Using
        Return bang
    End Function

    Public Sub Ghi(tep As String, ParamArray sql() As String)
        Using cn As New SqliteConnection("Data Source=" + tep)
            cn.Open()
            For Each s In sql
                Using lenh As New SqliteCommand(s, cn)
                    lenh.ExecuteNonQuery()
                End Using
            Next
        End Using
    End Sub
End Module
