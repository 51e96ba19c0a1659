Public Class _05_EnterAPX

    'Navigation: Back to the step that staged the images
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        If InstallMode = "package" Then
            _04a_PackageSelect.MdiParent = Main
            _04a_PackageSelect.Dock = DockStyle.Fill
            _04a_PackageSelect.Show()
        Else
            _04b_FileSelectB.MdiParent = Main
            _04b_FileSelectB.Dock = DockStyle.Fill
            _04b_FileSelectB.Show()
        End If
        Me.Close()
    End Sub

End Class
