''' <summary>
''' Checks that the main window opens at the SBK step as its MDI child, that an entered key is kept
''' in SBK and shown again after coming back, that an empty key is refused with a message box, and
''' that GetMD5Hash returns the expected lowercase hex digest.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsSbkStep()
        Start()
        Try
            Assert.True(Forms._02_EnterSBK.Visible)
            Assert.Same(Forms.Main, Forms._02_EnterSBK.MdiParent)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub KeyIsKeptAndShownAgain()
        Start()
        Try
            Dim sbkStep = Forms._02_EnterSBK
            sbkStep.txtSBK.Text = "0x1234ABCD"
            sbkStep.btnNext.PerformClick()
            Assert.Equal("0x1234ABCD", A500APXFlash.Globals.SBK)
            ' Closing disposed this instance, so Forms._02_EnterSBK below is a new form whose Load
            ' fills the box from SBK.
            Assert.True(sbkStep.IsDisposed)
            Assert.True(Forms._03_Options1.Visible)

            Forms._03_Options1.btnBack.PerformClick()
            Assert.Equal("0x1234ABCD", Forms._02_EnterSBK.txtSBK.Text)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub EmptyKeyIsRefused()
        Start()
        Try
            Dim seen = Answer(Dismiss)
            Forms._02_EnterSBK.btnNext.PerformClick()
            Assert.Equal({"MessageBoxForm"}, seen)
            ' Start reset SBK to Nothing, and the refusal leaves it unset.
            Assert.Null(A500APXFlash.Globals.SBK)
            Assert.True(Forms._02_EnterSBK.Visible)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub GetMD5HashOfKnownInput()
        Dim file As String = MakeFile("abc.txt", System.Text.Encoding.ASCII.GetBytes("abc"))
        Assert.Equal("900150983cd24fb0d6963f7d28e17f72", A500APXFlash.MD5.GetMD5Hash(file))
    End Sub
End Class
