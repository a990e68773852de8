Imports Select_OLEDB

''' <summary>
''' Checks that Query fills the fields from the chosen row and clears them again when the row is
''' gone.
''' </summary>
Public Class SelectTests
    Inherits FormTest(Of frmSelectOLEDB)

    Public Sub New()
        MyBase.New(p_odbConn)
    End Sub

    <Fact>
    Public Sub QueryFillsTheFieldsFromItsRowAndClearsThemWhenTheRowIsGone()
        Start()
        m_frm.cmdQuery.PerformClick()
        Assert.Equal({"7876", "ADAMS", "CLERK", "1987/05/23", "1100.00", "20"},
                     {m_frm.txtEMPNO.Text, m_frm.txtENAME.Text, m_frm.txtJOB.Text, m_frm.txtHIREDATE.Text, m_frm.txtSAL.Text, m_frm.txtDEPTNO.Text})

        ' The row is deleted directly on the server, so the next query finds nothing.
        Sql("DELETE FROM emp WHERE empno = $1", 7876D)
        m_frm.cmdQuery.PerformClick()
        ' The joined text is empty only when all four fields are empty.
        Assert.Equal("", m_frm.txtEMPNO.Text & m_frm.txtENAME.Text & m_frm.txtSAL.Text & m_frm.txtDEPTNO.Text)
    End Sub

End Class
