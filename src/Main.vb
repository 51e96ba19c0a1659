Public Class Main

    'The MDI container that every step names as its MdiParent; it opens at the SBK step.
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _02_EnterSBK.MdiParent = Me
        _02_EnterSBK.Dock = DockStyle.Fill
        _02_EnterSBK.Show()
    End Sub

End Class
