Imports System.IO
Public Class _04a_PackageSelect

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        btnNext.Enabled = False
        Dim ofdZipSelect As New OpenFileDialog

        ofdZipSelect.DefaultExt = ".a500apx"
        ofdZipSelect.Filter = "A500 APX Packages|*.a500apx"
        ofdZipSelect.FilterIndex = 1
        ofdZipSelect.Multiselect = False
        ofdZipSelect.Title = "Please select an A500 APX Flash Tool Bundle..."

        ofdZipSelect.ShowDialog()
        Dim FileName As String = ofdZipSelect.FileName
        txtPackagePath.Text = FileName

        If Directory.Exists(TempDir & "\pkgtemp") Then
            Directory.Delete(TempDir & "\pkgtemp", True)
        End If
        If Directory.Exists(TempDir & "\flash") Then
            Directory.Delete(TempDir & "\flash", True)
        End If
        Directory.CreateDirectory(TempDir & "\pkgtemp")
        Try
            lblStatus.Text = "Unpacking bundle..."
            unzip(FileName, TempDir & "\pkgtemp")
        Catch ex As Exception
            MsgBox("Please select a valid bundle!" & Chr(13) & Chr(10) & ex.Message.ToString)
            Exit Sub
        End Try
        lblStatus.Text = "Checking package contents' MD5 hash"
        Dim newMD5 As String = MD5.GetMD5Hash(TempDir & "\pkgtemp\pkg.zip")
        If My.Computer.FileSystem.ReadAllText(TempDir & "\pkgtemp\pkg.md5") = newMD5 Then
            lblStatus.Text = "All good! Unzipping the flash files"
            Directory.CreateDirectory(TempDir & "\flash")
            unzip(TempDir & "\pkgtemp\pkg.zip", TempDir & "\flash")
            If File.Exists(TempDir & "\flash\bootloader.bin") Then FlashBootloader = True
            If File.Exists(TempDir & "\flash\kernel.img") Then FlashKernel = True
            If File.Exists(TempDir & "\flash\recovery.img") Then FlashRecovery = True
            If File.Exists(TempDir & "\flash\flexrom.img") Then FlashFlexrom = True
            If File.Exists(TempDir & "\flash\system.img") Then FlashSystem = True
            If File.Exists(TempDir & "\flash\userdata.img") Then FlashData = True
            If File.Exists(TempDir & "\flash\cache.img") Then FlashCache = True

            lblStatus.Text = "Done. Please proceed"
            btnNext.Enabled = True
        End If
    End Sub

    Private Sub _04a_PackageSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPackagePath.Text = PackageDir
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        PackageDir = txtPackagePath.Text
        _03_Options1.MdiParent = Main
        _03_Options1.Dock = DockStyle.Fill
        _03_Options1.Show()
        Me.Close()
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        _05_EnterAPX.MdiParent = Main
        _05_EnterAPX.Dock = DockStyle.Fill
        _05_EnterAPX.Show()
        Me.Close()
    End Sub
End Class
