' Returns the serial number of the volume holding a given path by asking kernel32's
' GetVolumeInformation about that path's drive root.
Imports System

Module NumSerieDisqueDur
Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer

Function RecupIdHdd(ByRef sLecteur As String) As Integer
    Dim sNomVolume As String
    Dim nIdHdd As Integer
    Dim sNomSysFich As String
    Dim nSerial As Integer
    sNomVolume = New String(Chr(0), 255)
    sNomSysFich = New String(Chr(0), 255)
    Dim sLect As String
    ' The first three characters give the drive root, so "C:\Data\x.txt" becomes "C:\".
    sLect = Left(sLecteur, 3)
    GetVolumeInformation(sLect, sNomVolume, 255, nSerial, 0, 0, sNomSysFich, 255)
    ' The call writes null-terminated text into the 255-character buffers, and cutting at the
    ' first null keeps only the name.
    sNomVolume = Left(sNomVolume, InStr(1, sNomVolume, Chr(0)) - 1)
    sNomSysFich = Left(sNomSysFich, InStr(1, sNomSysFich, Chr(0)) - 1)
    nIdHdd = CInt(Trim(Str(nSerial)))
    Return nIdHdd
End Function
End Module
