Imports Select_OLEDB

Public Class SelectTests
    Implements IDisposable

    Private ReadOnly m_frm As New frmSelectOLEDB

    Public Sub New()
        Fresh(p_odbConn)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        m_frm.Dispose()
    End Sub

    <Fact>
    Public Sub QueryFillsTheFieldsFromItsRowAndClearsThemWhenTheRowIsGone()
        LogOn()
        m_frm.Show()
        Assert.True(Pump(Function() p_odbConn.State = ConnectionState.Open))

        m_frm.cmdQuery.PerformClick()
        Assert.Equal({"7876", "ADAMS", "CLERK", "1987/05/23", "1100.00", "20"},
                     {m_frm.txtEMPNO.Text, m_frm.txtENAME.Text, m_frm.txtJOB.Text, m_frm.txtHIREDATE.Text, m_frm.txtSAL.Text, m_frm.txtDEPTNO.Text})

        Sql("DELETE FROM emp WHERE empno = $1", 7876D)
        m_frm.cmdQuery.PerformClick()
        Assert.Equal("", m_frm.txtEMPNO.Text & m_frm.txtENAME.Text & m_frm.txtSAL.Text & m_frm.txtDEPTNO.Text)
    End Sub

End Class
