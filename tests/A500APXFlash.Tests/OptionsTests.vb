''' <summary>
''' Checks that the options step writes InstallMode from its radio buttons and routes self to
''' _04b_FileSelectA and package to _04a_PackageSelect. It also checks that going back shows the
''' chosen button again, and that Back to the SBK step keeps a mode picked without pressing Next.
''' </summary>
Public Class OptionsTests
    <Fact>
    Public Sub SelfModeGoesToFileSelectAndIsRemembered()
        StartIn("self")
        Try
            Assert.Equal("self", A500APXFlash.Globals.InstallMode)
            Assert.True(Forms._04b_FileSelectA.Visible)
            Forms._04b_FileSelectA.btnBack.PerformClick()
            Assert.True(Forms._03_Options1.radioSelfSelect.Checked)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub PackageModeGoesToPackageSelectAndIsRemembered()
        StartIn("package")
        Try
            Assert.Equal("package", A500APXFlash.Globals.InstallMode)
            Assert.True(Forms._04a_PackageSelect.Visible)
            Forms._04a_PackageSelect.btnBack.PerformClick()
            Assert.True(Forms._03_Options1.radioPackage.Checked)
        Finally
            Finish()
        End Try
    End Sub

    <Fact>
    Public Sub BackKeepsTheModeChosen()
        StartIn("package")
        Try
            Forms._04a_PackageSelect.btnBack.PerformClick()
            Forms._03_Options1.radioSelfSelect.Checked = True
            ' Only Back is pressed here, so InstallMode becoming "self" shows the mode is kept
            ' even when the user leaves backwards.
            Forms._03_Options1.btnBack.PerformClick()
            Assert.Equal("self", A500APXFlash.Globals.InstallMode)
            Assert.True(Forms._02_EnterSBK.Visible)
        Finally
            Finish()
        End Try
    End Sub
End Class
