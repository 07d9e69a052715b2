' Downloads a zip archive from the configured server over FTP with explicit TLS into Tempdir, and
' unpacks an archive into a folder. GetZipFile first removes any old local copy and downloads only
' if that succeeded. UnZipItGood empties the target folder, extracts only the entries that
' IsInsideDir places under it, then deletes the archive.
Imports Rebex.Net
Imports Ionic.Zip
Imports System.IO


Module FTP
    Public Sub GetZipFile(Ddir As String, ZZip As String)


        Dim TZip As String = Path.Combine(Tempdir, ZZip)
        ' File.Delete does not throw when the file is absent, so OK2go stays False only when the
        ' delete itself fails, for example on a locked file, and the download is then skipped.
        OK2go = False
        Try
            File.Delete(TZip)
            OK2go = True
        Catch ex As Exception
            MsgBox("Unable to delete local file " & TZip)
        End Try

        If OK2go Then

            Dim RFTP As New Rebex.Net.Ftp()

            RFTP.Connect(ServerURL, Rebex.Net.SslMode.Explicit)

            RFTP.Login(ServerID, ServerPass)

            RFTP.GetFile(ZZip, TZip)

            RFTP.Disconnect()

        End If

    End Sub

    Public Sub UnZipItGood(UnzipDir As String, ZZip As String, Enc As Boolean)

        ' Only top-level files are removed, and UnzipDir must already exist because
        ' Directory.GetFiles throws otherwise.
        DeleteFilesInDirectory(UnzipDir)


        Using zip As ZipFile = ZipFile.Read(ZZip)

            Dim e As ZipEntry
            For Each e In zip
                If Enc Then
                    e.Password = MasterPass
                    e.Encryption = EncryptionAlgorithm.WinZipAes256
                End If
                Try

                    If IsInsideDir(UnzipDir, e.FileName) Then
                        e.Extract(UnzipDir, ExtractExistingFileAction.OverwriteSilently)
                    Else
                        MsgBox("Problem extracting files. Restart program and perform a Tools/Clear Cache")
                    End If

                Catch ex As Exception
                    MsgBox("Problem extracting files. Restart program and perform a Tools/Clear Cache")
                End Try
            Next
        End Using


        ' The archive is deleted after the Using block has disposed the ZipFile, so the file is no
        ' longer held open.
        File.Delete(ZZip)


    End Sub

    Private Function IsInsideDir(BaseDir As String, EntryName As String) As Boolean
        ' The appended separator stops a sibling such as Lib2 from matching base Lib. For example,
        ' base C:\Temp\RENRAZO\Lib with entry ..\x.txt resolves to C:\Temp\RENRAZO\x.txt and fails
        ' the prefix test.
        Dim BaseFull As String = Path.GetFullPath(BaseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim Target As String = Path.GetFullPath(Path.Combine(BaseDir, EntryName))
        Return Target.StartsWith(BaseFull, StringComparison.OrdinalIgnoreCase)
    End Function


End Module
