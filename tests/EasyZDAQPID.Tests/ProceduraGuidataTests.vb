Imports Xunit

Public Class ProceduraGuidataTests

    <Fact>
    Public Sub OpensOnTheWelcomePageAndMovesWithNextAndBack()
        ' The wizard as the start makes it: the main form from My.Forms.
        Dim wizard As Procedura_guidata = Global.EasyZDAQPID.My.MyProject.Forms.Procedura_guidata
        wizard.Show()
        Try
            Assert.Same(wizard.TabPage35, wizard.Tab.TabPages(0))
            Assert.StartsWith("VER ", wizard.Label_version.Text)
            Assert.Equal("Not connected", wizard.txtStato.Text)
            Assert.False(wizard.btnIndietro.Enabled)

            wizard.btnAvanti.PerformClick()
            Assert.Same(wizard.TabPage30, wizard.Tab.TabPages(0))

            wizard.btnIndietro.PerformClick()
            Assert.Same(wizard.TabPage35, wizard.Tab.TabPages(0))
        Finally
            wizard.Dispose()
        End Try
    End Sub
End Class
