''' <summary>
''' Wizard step that stores the user's choice of a package install or a self-selected install in the
''' shared InstallMode value. Next and Back both save the choice first, then open the following or
''' previous step filling Main, and close this form.
''' </summary>
Public Class _03_Options1

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        setMode()
        ' setMode has just written either "package" or "self", so this else branch always means
        ' the self-selected file path.
        If InstallMode = "package" Then
            _04a_PackageSelect.MdiParent = Main
            _04a_PackageSelect.Dock = DockStyle.Fill
            _04a_PackageSelect.Show()
        Else
            _04b_FileSelectA.MdiParent = Main
            _04b_FileSelectA.Dock = DockStyle.Fill
            _04b_FileSelectA.Show()
        End If
        Me.Close()
    End Sub

    Private Sub _03_Options1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any other value, including an unset mode, preselects the package option.
        If InstallMode = "self" Then
            radioSelfSelect.Checked = True
        Else
            radioPackage.Checked = True
        End If
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        setMode()
        _02_EnterSBK.MdiParent = Main
        _02_EnterSBK.Dock = DockStyle.Fill
        _02_EnterSBK.Show()
        Me.Close()
    End Sub
    Private Sub setMode()
        If radioPackage.Checked Then
            InstallMode = "package"
        Else
            InstallMode = "self"
        End If
    End Sub

End Class
