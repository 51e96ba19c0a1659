''' <summary>
''' Drives both picking steps of self mode through their default form instances, checking the bytes
''' staged under TempDir\flash, the matching Flash* global, removal on untick, and that a cancelled
''' dialog unticks the box again. Answer is armed before each tick because the tick opens the modal
''' file dialog at once. Pick fills that dialog in, and Dismiss closes it. Finish runs in Finally so
''' the main window and any leftover timers never leak into the next test.
''' </summary>
Public Class FileSelectTests
    ''' <summary>
    ''' This is the path StageImage copies to, so assertions can read the staged image directly.
    ''' </summary>
    Private Function Staged(ByVal name As String) As String
        Return Path.Combine(A500APXFlash.Globals.TempDir, "flash", name)
    End Function

    <Fact>
    Public Sub BootloaderAndKernelAreStagedRemovedAndCancelled()
        StartIn("self")
        Try
            Dim stepA = Forms._04b_FileSelectA
            Answer(Pick(MakeFile("my.bin", {7, 7})))
            stepA.chkBootloader.Checked = True
            Assert.Equal({7, 7}, File.ReadAllBytes(Staged("bootloader.bin")))
            Assert.True(A500APXFlash.Globals.FlashBootloader)

            stepA.chkBootloader.Checked = False
            Assert.False(File.Exists(Staged("bootloader.bin")))
            Assert.False(A500APXFlash.Globals.FlashBootloader)

            Answer(Pick(MakeFile("my.img", {5})))
            stepA.chkKernel.Checked = True
            Assert.True(File.Exists(Staged("kernel.img")))
            stepA.chkKernel.Checked = False
            Assert.False(File.Exists(Staged("kernel.img")))

            ' After the dismissal StageImage sets Checked False itself. That re-entry only clears
            ' state, so exactly one dialog is seen.
            Dim seen = Answer(Dismiss)
            stepA.chkKernel.Checked = True
            Assert.Equal({"DialogForm"}, seen)
            Assert.False(stepA.chkKernel.Checked)
            Assert.False(A500APXFlash.Globals.FlashKernel)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub ImageOfSecondStepIsStagedRemovedCancelledAndRestored()
        StartIn("self")
        Try
            Forms._04b_FileSelectA.btnNext.PerformClick()
            Dim stepB = Forms._04b_FileSelectB
            Answer(Pick(MakeFile("sys.img", {9})))
            stepB.chkSystem.Checked = True
            Assert.Equal({9}, File.ReadAllBytes(Staged("system.img")))
            Assert.True(A500APXFlash.Globals.FlashSystem)

            stepB.chkSystem.Checked = False
            Assert.False(File.Exists(Staged("system.img")))
            Assert.False(A500APXFlash.Globals.FlashSystem)

            Answer(Dismiss)
            stepB.chkCache.Checked = True
            Assert.False(stepB.chkCache.Checked)
            Assert.False(A500APXFlash.Globals.FlashCache)

            Answer(Pick(MakeFile("data.img", {3})))
            stepB.chkData.Checked = True
            ' Next closes step B. Back from the APX step (the mode is self) opens a fresh step B,
            ' whose Load re-ticks Data from FlashData. userdata.img is still staged because Load
            ' neither copies nor deletes.
            stepB.btnNext.PerformClick()
            Assert.True(Forms._05_EnterAPX.Visible)
            Forms._05_EnterAPX.btnBack.PerformClick()
            Assert.True(Forms._04b_FileSelectB.chkData.Checked)
            Assert.Equal({3}, File.ReadAllBytes(Staged("userdata.img")))
        Finally
            Finish()
        End Try
    End Sub
End Class
