Imports Select_OLEDB

Public Class LogonTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts with the shared
        ' connection closed and EMP reset.
        Fresh(p_odbConn)
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsTheServerMessageAndTheDialogStaysForAnotherTry()
        Using frm As New frmSelectOLEDB
            ' The second logon finds the dialog still open after the message.
            Dim msg = NextMessage(Sub() LogOn())
            LogOn("wrong")
            frm.Show()
            ' Pump waits up to 10 seconds until the connection opens and no logon dialog is still
            ' open.
            Assert.True(Pump(Function() p_odbConn.State = ConnectionState.Open AndAlso
                                        Application.OpenForms.OfType(Of frmLogonOLEDB)().Count = 0))
            Assert.False(frm.IsDisposed)
            Assert.Contains("password authentication failed", msg.Value)
        End Using
    End Sub

    <Fact>
    Public Sub CancelClosesTheProgram()
        Using frm As New frmSelectOLEDB
            Answer("frmLogonOLEDB", Sub(dlg) CType(dlg.Controls("cmdCancel"), Button).PerformClick())
            frm.Show()
            Assert.True(Pump(Function() frm.IsDisposed))
        End Using
    End Sub

    <Fact>
    Public Sub OptionsGrowsTheDialogAndEnablesTheProviderListThenShrinksAndDisablesIt()
        Using dlg As New frmLogonOLEDB
            dlg.Show()
            ' CInt turns False into 0 and True into -1, so each pair checks the height and the
            ' provider list together: 190 with it disabled, 240 with it enabled.
            Assert.Equal({190, 0}, {dlg.Height, CInt(dlg.cboProvider.Enabled)})
            dlg.cmdOption.PerformClick()
            Assert.Equal({240, -1}, {dlg.Height, CInt(dlg.cboProvider.Enabled)})
            dlg.cmdOption.PerformClick()
            Assert.Equal({190, 0}, {dlg.Height, CInt(dlg.cboProvider.Enabled)})
        End Using
    End Sub

End Class
