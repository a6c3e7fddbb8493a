''' <summary>
''' Reads the volume serial number of a drive root through the Windows GetVolumeInformation call;
''' the unsigned serial arrives in a signed Integer, so large serials come back negative.
''' </summary>
Module NumSerieDisqueDur

    Private Declare Function GetVolumeInformation Lib "kernel32" Alias "GetVolumeInformationA" (ByVal lpRootPathName As String, ByVal lpVolumeNameBuffer As String, ByVal nVolumeNameSize As Integer, ByRef lpVolumeSerialNumber As Integer, ByRef lpMaximumComponentLength As Integer, ByRef lpFileSystemFlags As Integer, ByVal lpFileSystemNameBuffer As String, ByVal nFileSystemNameSize As Integer) As Integer

    ''' <summary>
    ''' Volume serial number of the drive root Lettre ("C:\").
    ''' </summary>
    Public Function RecupIdHdd(ByVal Lettre As String) As Integer
        Dim NumeroSerie As Integer, LongueurMax As Integer, Attributs As Integer
        ' Both name buffers hold 256 spaces so the call has room to write into them, and their
        ' lengths are passed as the buffer sizes.
        Dim NomVolume As String = Space(256)
        Dim NomSysteme As String = Space(256)
        GetVolumeInformation(Lettre, NomVolume, NomVolume.Length, NumeroSerie, LongueurMax, Attributs, NomSysteme, NomSysteme.Length)
        Return NumeroSerie
    End Function

End Module
