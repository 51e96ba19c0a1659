Public Class _05_EnterAPX

    ' The image that each Flash* flag stages, in the order of the flags in btnNext_Click,
    ' and the partition that nvflash downloads it to.
    Private ReadOnly Partitions(,) As String = {
        {"bootloader.bin", "EBT"}, {"kernel.img", "LNX"}, {"recovery.img", "SOS"}, {"flexrom.img", "FLX"},
        {"system.img", "APP"}, {"userdata.img", "UDA"}, {"cache.img", "CAC"}}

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

    'Flashes each staged image with nvflash, stopping at the first that fails
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Dim flags() As Boolean = {FlashBootloader, FlashKernel, FlashRecovery, FlashFlexrom, FlashSystem, FlashData, FlashCache}
        ' nvflash takes the staged file names relative to its working folder.
        ChDir(TempDir & "\flash")
        For i As Integer = 0 To flags.Length - 1
            If flags(i) Then
                lblStatus.Text = "Flashing " & Partitions(i, 0) & "..."
                lblStatus.Refresh()
                Dim info As New ProcessStartInfo("nvflash.exe", "--sbk " & SBK & " --download " & Partitions(i, 1) & " " & Partitions(i, 0))
                info.UseShellExecute = False
                info.CreateNoWindow = True
                Using nvflash As Process = Process.Start(info)
                    nvflash.WaitForExit()
                    If nvflash.ExitCode <> 0 Then
                        lblStatus.Text = "Could not reach the tablet"
                        DriverDownload.ShowDialog()
                        Exit Sub
                    End If
                End Using
            End If
        Next
        lblStatus.Text = "Flash complete"
    End Sub

End Class
