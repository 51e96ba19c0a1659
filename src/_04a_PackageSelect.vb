Imports System.IO
''' <summary>
''' Lets the user pick a bundle file and unpacks it in two stages under TempDir. It checks the inner
''' archive against its stored MD5 hash, then records which flash images the bundle holds in the
''' shared Flash* flags. The Next button is the gate: it is enabled only after a bundle passes every
''' check, so the next wizard step can rely on TempDir\flash and the flags being set. Back and Next
''' each show another form as a docked child of Main and then close this one.
''' </summary>
Public Class _04a_PackageSelect

    Private Sub btnBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowse.Click
        ' A cancelled dialog keeps the bundle already staged, and Next as it was.
        Dim staged As Boolean = btnNext.Enabled
        ' Next stays off while unpacking, so a half-unpacked or failed bundle cannot be carried
        ' forward.
        btnNext.Enabled = False
        Dim ofdZipSelect As New OpenFileDialog

        ofdZipSelect.DefaultExt = ".a500apx"
        ofdZipSelect.Filter = "A500 APX Packages|*.a500apx"
        ofdZipSelect.FilterIndex = 1
        ofdZipSelect.Multiselect = False
        ofdZipSelect.Title = "Please select an A500 APX Flash Tool Bundle..."

        If ofdZipSelect.ShowDialog() <> DialogResult.OK OrElse ofdZipSelect.FileName = "" Then
            btnNext.Enabled = staged
            Exit Sub
        End If
        Dim FileName As String = ofdZipSelect.FileName
        txtPackagePath.Text = FileName

        ' Once the old folders are deleted, the previously staged bundle is gone, so every failure
        ' below leaves Next disabled rather than restoring it.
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
            MsgBox("Please select a valid bundle!" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        lblStatus.Text = "Checking package contents' MD5 hash"
        If Not File.Exists(TempDir & "\pkgtemp\pkg.zip") OrElse Not File.Exists(TempDir & "\pkgtemp\pkg.md5") Then
            MsgBox("Please select a valid bundle!" & vbCrLf & "It holds no pkg.zip or pkg.md5")
            Exit Sub
        End If
        Dim newMD5 As String = MD5.GetMD5Hash(TempDir & "\pkgtemp\pkg.zip")
        ' The whole text of pkg.md5 is compared as a plain string, so it must hold the hash in
        ' exactly the form GetMD5Hash returns.
        If My.Computer.FileSystem.ReadAllText(TempDir & "\pkgtemp\pkg.md5") = newMD5 Then
            lblStatus.Text = "All good! Unzipping the flash files"
            Directory.CreateDirectory(TempDir & "\flash")
            unzip(TempDir & "\pkgtemp\pkg.zip", TempDir & "\flash")
            ' Each flag is true only when its image is present. For example, a bundle holding just
            ' kernel.img and system.img sets FlashKernel and FlashSystem and clears the other
            ' five.
            FlashBootloader = File.Exists(TempDir & "\flash\bootloader.bin")
            FlashKernel = File.Exists(TempDir & "\flash\kernel.img")
            FlashRecovery = File.Exists(TempDir & "\flash\recovery.img")
            FlashFlexrom = File.Exists(TempDir & "\flash\flexrom.img")
            FlashSystem = File.Exists(TempDir & "\flash\system.img")
            FlashData = File.Exists(TempDir & "\flash\userdata.img")
            FlashCache = File.Exists(TempDir & "\flash\cache.img")

            lblStatus.Text = "Done. Please proceed"
            btnNext.Enabled = True
        Else
            lblStatus.Text = "The MD5 hash does not match. Please select a valid bundle"
        End If
    End Sub

    Private Sub _04a_PackageSelect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPackagePath.Text = PackageDir
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' Keeps the shown path in PackageDir so Load fills it back in when this form is shown
        ' again.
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
