Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports Npgsql

<Assembly: Xunit.CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the programs' real forms: answers modal dialogs from a WinForms timer, pumps messages,
''' and reads or resets EMP on the stand-in server.
''' </summary>
Module Ui

    Private ReadOnly m_answers As New List(Of Timer)

    ''' <summary>
    ''' Starts a test afresh: stops the answers a test before left waiting, closes the program's
    ''' connection and runs the stand-in server's start script again, which resets EMP to its rows.
    ''' </summary>
    Sub Fresh(ByVal conn As Common.DbConnection)
        m_answers.ForEach(Sub(tmr) tmr.Dispose())
        m_answers.Clear()
        conn.Close()
        Dim script As String = Path.Combine(AppContext.BaseDirectory, "..", "..", "..", "..", "stubs", "oracle", "start")
        Using prc As Process = Process.Start(New ProcessStartInfo("bash", """" & script & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
            prc.StandardOutput.ReadToEnd()
            prc.WaitForExit()
        End Using
    End Sub

    ''' <summary>Runs SQL as scott with the values bound as $1, $2, ...; returns the first value.</summary>
    Function Sql(ByVal text As String, ByVal ParamArray values() As Object) As Object
        Using npgConn As New NpgsqlConnection("Host=127.0.0.1;Port=1521;Database=orcl;Username=scott;Password=tiger")
            npgConn.Open()
            Using npgCmd As New NpgsqlCommand(text, npgConn)
                For Each value As Object In values
                    npgCmd.Parameters.Add(New NpgsqlParameter With {.Value = value})
                Next
                Return npgCmd.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Calls act once, from a timer, with the topmost open form once it has that type name.</summary>
    Sub Answer(ByVal typeName As String, ByVal act As Action(Of Form))
        Dim tmr As New Timer With {.Interval = 20}
        m_answers.Add(tmr)
        AddHandler tmr.Tick,
            Sub()
                Dim frm As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Visible)
                If frm Is Nothing OrElse frm.GetType().Name <> typeName Then Return
                tmr.Dispose()
                act(frm)
            End Sub
        tmr.Start()
    End Sub

    ''' <summary>Answers the logon dialog with scott, that password and localhost/orcl.</summary>
    Sub LogOn(Optional ByVal password As String = "tiger")
        Answer("frmLogonOLEDB",
            Sub(frm)
                frm.Controls("txtUserID").Text = "scott"
                frm.Controls("txtPasswd").Text = password
                frm.Controls("txtService").Text = "localhost/orcl"
                CType(frm.Controls("cmdLogon"), Button).PerformClick()
            End Sub)
    End Sub

    ''' <summary>Closes the next message box, then runs andThen; the returned box receives its text.</summary>
    Function NextMessage(Optional ByVal andThen As Action = Nothing) As StrongBox(Of String)
        Dim box As New StrongBox(Of String)
        Answer("MessageBoxForm",
            Sub(frm)
                box.Value = CStr(frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm))
                frm.DialogResult = DialogResult.OK
                If andThen IsNot Nothing Then andThen()
            End Sub)
        Return box
    End Function

    ''' <summary>Pumps messages until done holds or 10 seconds pass.</summary>
    Function Pump(ByVal done As Func(Of Boolean)) As Boolean
        Dim limit As Date = Now.AddSeconds(10)
        Do Until done() OrElse Now > limit
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return done()
    End Function

End Module

''' <summary>A test of one program's main form: EMP reset, connection closed, the form disposed after.</summary>
Public MustInherit Class FormTest(Of T As {Form, New})
    Implements IDisposable

    Protected ReadOnly m_frm As New T
    Private ReadOnly m_conn As Common.DbConnection

    Protected Sub New(ByVal conn As Common.DbConnection)
        m_conn = conn
        Fresh(conn)
    End Sub

    ''' <summary>Shows the form and logs on through its logon dialog.</summary>
    Protected Sub Start()
        LogOn()
        m_frm.Show()
        Assert.True(Pump(Function() m_conn.State = ConnectionState.Open))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_frm.Dispose()
    End Sub

End Class
