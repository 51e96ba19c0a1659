''' <summary>
''' Collects the tablet's secure boot key: Load refills the box from SBK, and Next refuses an empty
''' entry with a message or stores it in SBK and hands over to _03_Options1.
''' </summary>
Public Class _02_EnterSBK

    Private Sub _02_EnterSBK_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtSBK.Text = SBK
    End Sub

    'Navigation: Next to _03_Options1, keeping the key for the flash
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        If txtSBK.Text = "" Then
            MsgBox("Please enter your tablet's secure boot key!")
            Exit Sub
        End If
        SBK = txtSBK.Text
        _03_Options1.MdiParent = Main
        _03_Options1.Dock = DockStyle.Fill
        _03_Options1.Show()
        Me.Close()
    End Sub

End Class
