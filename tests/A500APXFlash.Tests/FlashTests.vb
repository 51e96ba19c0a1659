''' <summary>
''' Runs the APX step's Next against an nvflash.exe that treats the APX_DEVICE folder as the tablet.
''' The first test checks that each flagged image lands under its partition name, with one logged
''' command line per image, each carrying the key. The second test checks that a missing device
''' opens DriverDownload and stops before the completion message.
''' </summary>
Public Class FlashTests
    ''' <summary>
    ''' Puts the stand-in nvflash.exe (built beside the tests) on PATH, points it at device,
    ''' stages a bootloader and a system image through the wizard and goes to the APX step.
    ''' </summary>
    Private Sub StageAndEnterApx(ByVal device As String)
        ' The test output folder is prepended, so the wizard's unqualified start of nvflash.exe
        ' finds that build before any other on PATH.
        Environment.SetEnvironmentVariable("PATH", AppDomain.CurrentDomain.BaseDirectory & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
        Environment.SetEnvironmentVariable("APX_DEVICE", device)
        StartIn("self")
        Answer(Pick(MakeFile("boot.bin", {1, 1})))
        Forms._04b_FileSelectA.chkBootloader.Checked = True
        Forms._04b_FileSelectA.btnNext.PerformClick()
        Answer(Pick(MakeFile("sys.img", {2, 2})))
        Forms._04b_FileSelectB.chkSystem.Checked = True
        Forms._04b_FileSelectB.btnNext.PerformClick()
    End Sub

    <Fact>
    Public Sub StagedImagesAreFlashedWithTheKey()
        ' MakeFile creates a fresh empty folder. Its directory serves as the device, starting with
        ' nothing but the empty "tablet" file.
        Dim device As String = Path.GetDirectoryName(MakeFile("tablet", {}))
        StageAndEnterApx(device)
        Try
            Forms._05_EnterAPX.btnNext.PerformClick()
            ' EBT and APP are the partitions that Partitions pairs with bootloader.bin and
            ' system.img. LNX is absent because FlashKernel was never set.
            Assert.Equal({1, 1}, File.ReadAllBytes(Path.Combine(device, "EBT")))
            Assert.Equal({2, 2}, File.ReadAllBytes(Path.Combine(device, "APP")))
            Assert.False(File.Exists(Path.Combine(device, "LNX")))
            Dim log() As String = File.ReadAllLines(Path.Combine(device, "nvflash.log"))
            ' One nvflash run per flagged image gives two appended lines. 0x1234ABCD is the key
            ' that StartIn typed.
            Assert.Equal(2, log.Length)
            Assert.All(log, Sub(l) Assert.StartsWith("--sbk 0x1234ABCD --download ", l))
            Assert.Equal("Flash complete", Forms._05_EnterAPX.lblStatus.Text)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub NoDeviceOpensDriverHelp()
        ' This folder is not created, so nvflash reports no device and exits 1.
        StageAndEnterApx(Path.Combine(Path.GetTempPath(), "no-such-tablet"))
        Try
            Dim help As A500APXFlash.DriverDownload = Nothing
            ' The handler presses the help dialog's close button, so ShowDialog returns and
            ' btnNext_Click leaves the loop before "Flash complete".
            Dim seen = Answer(Sub(f)
                                  help = CType(f, A500APXFlash.DriverDownload)
                                  help.btnClose.PerformClick()
                              End Sub)
            Forms._05_EnterAPX.btnNext.PerformClick()
            Assert.Equal({"DriverDownload"}, seen)
            Assert.False(help.Visible)
            Assert.NotEqual("Flash complete", Forms._05_EnterAPX.lblStatus.Text)
        Finally
            Finish()
        End Try
    End Sub
End Class
