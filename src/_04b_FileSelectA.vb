' Lets the user stage a bootloader and a kernel image for flashing by copying each chosen file
' under a fixed name into TempDir\flash. Checking a box opens a file dialog and copies the file;
' unchecking deletes the staged copy. The shared FlashBootloader and FlashKernel flags record what
' is staged, so reopening the form restores its checkboxes.
Imports System.IO

Public Class _04b_FileSelectA

    'NAVIGATION: --BACK

    'Navigation: Back to _03_Options1
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The form is shown inside the Main MDI parent before this one closes; staged files and
        ' flags stay in place for when the user comes back.
        With _03_Options1
            .MdiParent = Main
            .Dock = DockStyle.Fill
            .Show()
        End With
        Me.Close()
    End Sub

    'NAVIGATION: --NEXT

    'Navigation: Next to _04b_FileSelectB
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        With _04b_FileSelectB
            .MdiParent = Main
            .Dock = DockStyle.Fill
            .Show()
        End With
        Me.Close()
    End Sub

    Private Sub chkBootloader_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBootloader.CheckedChanged
        ' Load sets loading_check while it restores the checkboxes, so that restoring does not
        ' open the dialog or copy the file again.
        If loading_check = False Then
            If chkBootloader.Checked = False Then
                chkBootloader.Checked = False
                ' Removing the staged copy and clearing the flag leaves nothing marked for
                ' flashing.
                If File.Exists(TempDir + "\flash\bootloader.bin") = True Then
                    File.Delete(TempDir + "\flash\bootloader.bin")
                End If
                FlashBootloader = False
                txtBootloader.Text = ""
            Else
                ' Cancelling sets Checked to False, which raises this handler again through the
                ' unchecked branch and deletes any bootloader.bin staged earlier.
                If ofdBootloader.ShowDialog() <> DialogResult.OK OrElse ofdBootloader.FileName = "" Then
                    chkBootloader.Checked = False
                    Exit Sub
                ElseIf ofdBootloader.FileName <> "" Then
                    File.Copy(ofdBootloader.FileName, TempDir + "\flash\bootloader.bin")
                    FlashBootloader = True
                    txtBootloader.Text = "Bootloader staged for flash"
                End If
            End If
        End If
    End Sub

    Private Sub _04b_FileSelectA_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must be set before the checkboxes are restored, because setting Checked raises the
        ' CheckedChanged handlers.
        loading_check = True
        ' Both handlers copy into this folder, so it must exist first.
        If Directory.Exists(TempDir + "\flash") = False Then
            Directory.CreateDirectory(TempDir + "\flash")
        End If
        If FlashBootloader = True Then
            chkBootloader.Checked = True
            txtBootloader.Text = "Bootloader staged for flash"
        End If
        If FlashKernel = True Then
            chkKernel.Checked = True
            txtKernel.Text = "Kernel staged for flash"
        End If


        loading_check = False
    End Sub

    Private Sub chkKernel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKernel.CheckedChanged
        If loading_check = False Then
            If chkKernel.Checked = False Then
                chkKernel.Checked = False
                ' This mirrors the bootloader handler, but works on kernel.img and the FlashKernel
                ' flag.
                If File.Exists(TempDir + "\flash\kernel.img") = True Then
                    File.Delete(TempDir + "\flash\kernel.img")
                End If
                FlashKernel = False
                txtKernel.Text = ""
            Else
                ' A cancelled dialog re-enters this handler as an uncheck.
                If ofdImage.ShowDialog() <> DialogResult.OK OrElse ofdImage.FileName = "" Then
                    chkKernel.Checked = False
                    Exit Sub
                ElseIf ofdImage.FileName <> "" Then
                    File.Copy(ofdImage.FileName, TempDir + "\flash\kernel.img")
                    FlashKernel = True
                    txtKernel.Text = "Kernel staged for flash"
                End If
            End If
        End If
    End Sub

End Class
