''' <summary>
''' Offers two fixed driver download links and a close button; the handlers share no state, and each
''' acts alone when its control is clicked.
''' </summary>
Public Class DriverDownload
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        ' Process.Start given an address hands it to the shell, which opens it with the default
        ' handler instead of downloading within this form.
        Process.Start("http://global-download.acer.com/GDFiles/Driver/USB/USB_Acer_1.00.0524_A30HA31HA32H_A.zip?acerid=634534654939912794&Step1=Tablet&Step2=ICONIA%20TAB&Step3=A500&OS=a08&LC=en&BC=Acer&SC=EMEA_27")
    End Sub

    Private Sub LinkLabel2_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        Process.Start("http://driver-mirror.example/res/ICONIATABUSBDriverSetup.exe")
    End Sub
End Class
