Imports System.IO

''' <summary>
''' Second picking step of self-pick mode, after _04b_FileSelectA. Each checkbox copies a chosen
''' image into TempDir\flash under a fixed name and sets the Flash* global that _05_EnterAPX reads
''' to decide what to flash.
''' </summary>
Public Class _04b_FileSelectB

    'NAVIGATION: --BACK

    'Navigation: Back to _04b_FileSelectA
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        ' The next step is shown before this one closes. Closing disposes this default instance,
        ' so the next visit builds a new form, and its Load restores the ticks from the globals.
        With _04b_FileSelectA
            .MdiParent = Main
            .Dock = DockStyle.Fill
            .Show()
        End With
        Me.Close()
    End Sub

    'NAVIGATION: --NEXT

    'Navigation: Next to _05_EnterAPX
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        With _05_EnterAPX
            .MdiParent = Main
            .Dock = DockStyle.Fill
            .Show()
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' StageImage copies into TempDir\flash, so the folder must exist before any tick can stage an
    ''' image.
    ''' </summary>
    Private Sub _04b_FileSelectB_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Blocks the CheckedChanged handlers while the ticks are restored.
        loading_check = True
        If Directory.Exists(TempDir + "\flash") = False Then
            Directory.CreateDirectory(TempDir + "\flash")
        End If
        ' Only the ticks and texts are restored. Files staged on an earlier visit stay on disk and
        ' are not copied again. A False flag leaves its box as the new form built it.
        Restore(chkRecovery, txtRecovery, "Recovery", FlashRecovery)
        Restore(chkFlexrom, txtFlexrom, "Flexrom", FlashFlexrom)
        Restore(chkSystem, txtSystem, "System", FlashSystem)
        Restore(chkData, txtData, "Data", FlashData)
        Restore(chkCache, txtCache, "Cache", FlashCache)
        ' Cleared only after all five restores, so from here on the user's ticks go through
        ' StageImage.
        loading_check = False
    End Sub

    Private Sub Restore(ByVal chk As CheckBox, ByVal txt As TextBox, ByVal name As String, ByVal flag As Boolean)
        If flag = True Then
            ' Setting Checked raises CheckedChanged. StageImage returns at once while
            ' loading_check is True, so no file dialog opens and no staged file is touched.
            chk.Checked = True
            txt.Text = name & " staged for flash"
        End If
    End Sub

    ''' <summary>
    ''' Stages the picked image as TempDir\flash\image when ticked, and deletes it when unticked.
    ''' </summary>
    Private Sub StageImage(ByVal chk As CheckBox, ByVal txt As TextBox, ByVal image As String, ByVal name As String, ByRef flag As Boolean)
        ' This makes the handlers inert during Restore; without it, each restored tick would open
        ' the file dialog again.
        If loading_check = True Then Exit Sub
        ' Unticking removes the staged copy, if there is one, and clears both the flag and the
        ' status text.
        If chk.Checked = False Then
            If File.Exists(TempDir + "\flash\" + image) = True Then
                File.Delete(TempDir + "\flash\" + image)
            End If
            flag = False
            txt.Text = ""
        ElseIf ofdImage.ShowDialog() <> DialogResult.OK OrElse ofdImage.FileName = "" Then
            ' Re-enters through the handler with Checked False, clearing any staged copy.
            chk.Checked = False
        Else
            ' File.Copy without overwrite throws if this name is already staged. The unticking
            ' branch deletes the file, so ticking again after an untick finds the slot empty.
            File.Copy(ofdImage.FileName, TempDir + "\flash\" + image)
            ' flag is ByRef, so this sets the global that the handler passed in, for example
            ' FlashSystem.
            flag = True
            txt.Text = name & " staged for flash"
        End If
    End Sub

    ''' <summary>
    ''' Each handler gives the fixed file name that _05_EnterAPX's Partitions table pairs with a
    ''' partition. For example, Data stages userdata.img, which is downloaded to UDA.
    ''' </summary>
    Private Sub chkRecovery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRecovery.CheckedChanged
        StageImage(chkRecovery, txtRecovery, "recovery.img", "Recovery", FlashRecovery)
    End Sub

    Private Sub chkFlexrom_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkFlexrom.CheckedChanged
        StageImage(chkFlexrom, txtFlexrom, "flexrom.img", "Flexrom", FlashFlexrom)
    End Sub

    Private Sub chkSystem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSystem.CheckedChanged
        StageImage(chkSystem, txtSystem, "system.img", "System", FlashSystem)
    End Sub

    Private Sub chkData_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkData.CheckedChanged
        StageImage(chkData, txtData, "userdata.img", "Data", FlashData)
    End Sub

    Private Sub chkCache_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCache.CheckedChanged
        StageImage(chkCache, txtCache, "cache.img", "Cache", FlashCache)
    End Sub

End Class
