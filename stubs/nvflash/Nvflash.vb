' Stand-in for NVIDIA's nvflash and for a tablet in APX mode, written from what the wizard calls.
' The tablet is the folder named by the APX_DEVICE environment variable: each "--download
' <partition> <file>" copies the file to <folder>/<partition>, and every command line is appended
' to <folder>/nvflash.log. With no such folder it finds no device and exits 1.
Imports System.IO

Module Nvflash
    Function Main(ByVal args() As String) As Integer
        Dim device As String = Environment.GetEnvironmentVariable("APX_DEVICE")
        If String.IsNullOrEmpty(device) OrElse Not Directory.Exists(device) Then
            Console.WriteLine("USB device not found")
            Return 1
        End If
        For i As Integer = 0 To args.Length - 3
            If args(i) = "--download" Then
                Console.WriteLine("sending file: " & args(i + 2) & " to partition " & args(i + 1))
                File.Copy(args(i + 2), Path.Combine(device, args(i + 1)), True)
            End If
        Next
        File.AppendAllText(Path.Combine(device, "nvflash.log"), String.Join(" ", args) & Environment.NewLine)
        Return 0
    End Function
End Module
