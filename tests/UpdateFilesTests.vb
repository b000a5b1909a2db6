''' <summary>
''' Fills the StandIn server's folder with a copy of the Service assembly and a four-byte file. It
''' then checks the operations that read that folder: server version, file list, file version and
''' download. It ends with a download of a file that doesn't exist.
''' </summary>
Public Class UpdateFilesTests
    <Fact>
    Public Sub ListsVersionsAndSendsTheFilesOfItsFolder()
        Using server As New StandIn()
            Dim library As String = GetType(Service).Assembly.Location
            File.Copy(library, Path.Combine(server.Folder, "Updateraoesvr.dll"))
            File.WriteAllBytes(Path.Combine(server.Folder, "Patch.bin"), {0, 1, 2, 255})
            Dim service As Service = server.Service
            service.GetServerVersionAsync()
            ' The expected version is read from the aoesvr.exe that sits beside the test, which is
            ' the file StandIn starts.
            Assert.Equal(AssemblyName.GetAssemblyName(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aoesvr.exe")).Version.ToString(), server.Take(Of GetServerVersionCompletedEventArgs)().Result)
            service.RequestTimolListFileAsync()
            Dim files As DataTable = server.Take(Of RequestTimolListFileCompletedEventArgs)().Result.Tables("Files")
            ' Rows are sorted by name, so the assertion doesn't depend on the order in which the
            ' folder lists its files. Each length is the file's size in bytes.
            Assert.Equal({"Patch.bin:4", "Updateraoesvr.dll:" & New FileInfo(library).Length}, From row As DataRow In files.Rows Order By row("FileName") Select row("FileName") & ":" & CLng(row("Length")))
            service.GetVersionInfoAsync("Updateraoesvr.dll")
            Assert.Equal(FileVersionInfo.GetVersionInfo(library).FileVersion, server.Take(Of GetVersionInfoCompletedEventArgs)().Result)
            service.SendToClientSmallBinaryFileAsync("Patch.bin")
            Assert.Equal(New Byte() {0, 1, 2, 255}, server.Take(Of SendToClientSmallBinaryFileCompletedEventArgs)().Result)
            service.SendToClientSmallBinaryFileAsync("missing.bin")
            ' A missing file makes the server's operation fail. The failure arrives in Error as a
            ' SoapException, and reading Result then throws.
            Dim missing As SendToClientSmallBinaryFileCompletedEventArgs = server.Take(Of SendToClientSmallBinaryFileCompletedEventArgs)()
            Assert.IsType(Of SoapException)(missing.Error)
            Assert.Throws(Of TargetInvocationException)(Function() missing.Result)
        End Using
    End Sub
End Class
