Imports System.IO.Compression

''' <summary>
''' Tests the package step: a bundle is a zip holding pkg.zip and pkg.md5, and Browse unpacks its
''' images into TempDir\flash and sets the Flash* flag of each image present.
''' </summary>
Public Class PackageTests
    ''' <summary>Makes a bundle: a zip holding pkg.zip (the images, three unless named) and pkg.md5.</summary>
    Private Function MakeBundle(ByVal md5 As String, ByVal ParamArray images() As String) As String
        ' MakeFile serves only to get a fresh folder. The empty file is deleted because
        ' ZipFile.Open in Create mode refuses an existing file.
        Dim pkgZip As String = MakeFile("pkg.zip", {})
        File.Delete(pkgZip)
        Using pkg = ZipFile.Open(pkgZip, ZipArchiveMode.Create)
            ' With no names given, the package holds three images. MakeBundle(Nothing,
            ' "kernel.img") holds only kernel.img.
            For Each name In If(images.Length > 0, images, {"bootloader.bin", "kernel.img", "system.img"})
                Using w As New StreamWriter(pkg.CreateEntry(name).Open())
                    ' Each entry's text names its image, so the assertions can tell the extracted
                    ' files apart.
                    w.Write("image " & name)
                End Using
            Next
        End Using
        Dim pkgMd5 As String = Path.Combine(Path.GetDirectoryName(pkgZip), "pkg.md5")
        ' Nothing means the real hash of pkg.zip, so the check passes. Any other text is written
        ' as the digest instead.
        File.WriteAllText(pkgMd5, If(md5, A500APXFlash.MD5.GetMD5Hash(pkgZip)))
        ' The bundle sits beside pkg.zip, named pkg.zip.a500apx.
        Dim bundle As String = pkgZip & ".a500apx"
        Using b = ZipFile.Open(bundle, ZipArchiveMode.Create)
            b.CreateEntryFromFile(pkgZip, "pkg.zip")
            b.CreateEntryFromFile(pkgMd5, "pkg.md5")
        End Using
        Return bundle
    End Function

    Private ReadOnly Property Flash As String
        Get
            Return Path.Combine(A500APXFlash.Globals.TempDir, "flash")
        End Get
    End Property

    <Fact>
    Public Sub BundleIsUnpackedWithItsImagesMarked()
        StartIn("package")
        Try
            Dim bundle As String = MakeBundle(Nothing)
            Answer(Pick(bundle))
            Forms._04a_PackageSelect.btnBrowse.PerformClick()
            Assert.Equal("image kernel.img", File.ReadAllText(Path.Combine(Flash, "kernel.img")))
            Assert.True(A500APXFlash.Globals.FlashBootloader)
            Assert.True(A500APXFlash.Globals.FlashKernel)
            Assert.True(A500APXFlash.Globals.FlashSystem)
            Assert.False(A500APXFlash.Globals.FlashRecovery)
            Assert.True(Forms._04a_PackageSelect.btnNext.Enabled)

            ' A second bundle with fewer images unmarks the ones it lacks.
            bundle = MakeBundle(Nothing, "kernel.img")
            Answer(Pick(bundle))
            Forms._04a_PackageSelect.btnBrowse.PerformClick()
            Assert.False(A500APXFlash.Globals.FlashBootloader)
            Assert.False(A500APXFlash.Globals.FlashSystem)
            Assert.True(A500APXFlash.Globals.FlashKernel)

            ' Cancelling the next pick keeps the staged bundle.
            Dim seen = Answer(Dismiss, Dismiss)
            Forms._04a_PackageSelect.btnBrowse.PerformClick()
            Assert.Equal({"DialogForm"}, seen)
            ' The path of the second bundle stays in the box, and its kernel.img stays staged, so
            ' Next remains enabled.
            Assert.Equal(bundle, Forms._04a_PackageSelect.txtPackagePath.Text)
            Assert.True(File.Exists(Path.Combine(Flash, "kernel.img")))
            Assert.True(Forms._04a_PackageSelect.btnNext.Enabled)

            Forms._04a_PackageSelect.btnNext.PerformClick()
            Assert.True(Forms._05_EnterAPX.Visible)
            ' Back leads to the package step because InstallMode is "package".
            Forms._05_EnterAPX.btnBack.PerformClick()
            Assert.True(Forms._04a_PackageSelect.Visible)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub FileThatIsNoZipIsRefused()
        StartIn("package")
        Try
            ' The second handler closes the message box that reports the unreadable bundle.
            Dim seen = Answer(Pick(MakeFile("bad.a500apx", {1, 2, 3})), Dismiss)
            Forms._04a_PackageSelect.btnBrowse.PerformClick()
            Assert.Equal({"DialogForm", "MessageBoxForm"}, seen)
            Assert.False(Forms._04a_PackageSelect.btnNext.Enabled)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub Md5MismatchStagesNothing()
        StartIn("package")
        Try
            ' The given digest replaces the computed one. The assertions expect nothing extracted,
            ' no flag set, and Next left disabled.
            Answer(Pick(MakeBundle("00000000000000000000000000000000")))
            Forms._04a_PackageSelect.btnBrowse.PerformClick()
            ' Start deleted TempDir, so a flash folder here would mean something was extracted.
            Assert.False(Directory.Exists(Flash))
            Assert.False(A500APXFlash.Globals.FlashKernel)
            Assert.False(Forms._04a_PackageSelect.btnNext.Enabled)
        Finally
            Finish()
        End Try
    End Sub
End Class
