Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The state that the wizard's steps share.
''' </summary>
Module Globals
    ' "package" or "self", as _03_Options1 writes it.
    Public InstallMode As String
    Public PackageDir As String
    ' Working folder; the steps append "\pkgtemp" and "\flash", so it has no trailing separator.
    Public TempDir As String = Path.Combine(Path.GetTempPath(), "A500APXFlash")
    ' The tablet's secure boot key, kept by _02_EnterSBK.
    Public SBK As String

    Public FlashBootloader As Boolean
    Public FlashKernel As Boolean
    Public FlashRecovery As Boolean
    Public FlashFlexrom As Boolean
    Public FlashSystem As Boolean
    Public FlashData As Boolean
    Public FlashCache As Boolean

    ' True while a step restores its ticks, so the CheckedChanged handlers do nothing.
    Public loading_check As Boolean

    ''' <summary>
    ''' Extracts a zip file into a folder; throws on a file that is no zip.
    ''' </summary>
    Public Sub unzip(ByVal zipPath As String, ByVal destination As String)
        ZipFile.ExtractToDirectory(zipPath, destination)
    End Sub
End Module
