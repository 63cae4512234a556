Imports System.IO
Imports Xunit

''' <summary>Hosts the vendor service stand-in in the test process, on a copy of its data folder.</summary>
Public Class VendorServiceFixture
    Implements IDisposable

    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "obnovik-standin-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Service As VendorService.Service

    Public Sub New()
        Directory.CreateDirectory(DataFolder)
        For Each file As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"), "*", SearchOption.AllDirectories)
            Dim target As String = Path.Combine(DataFolder, file.Substring(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data").Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            IO.File.Copy(file, target)
        Next
        Service = New VendorService.Service(DataFolder)
        Service.Start()
    End Sub

    Public Sub SetCurrentVersion(ByVal version As String)
        File.WriteAllText(Path.Combine(DataFolder, "version.txt"), version)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Service.Stop()
        Directory.Delete(DataFolder, True)
    End Sub
End Class

<CollectionDefinition("vendor service")>
Public Class VendorServiceCollection
    Implements ICollectionFixture(Of VendorServiceFixture)
End Class

''' <summary>A test class that runs against the vendor service stand-in and puts the user's files and registry back after each test.</summary>
Public MustInherit Class VendorServiceTests
    Implements IDisposable

    Protected ReadOnly vendor As VendorServiceFixture
    Private ReadOnly user As New UserState
    Protected ReadOnly ini As New ObnoVik.Business.IniFile(UserState.AppData & "\obnovik.ini")

    Protected Sub New(ByVal vendor As VendorServiceFixture)
        Me.vendor = vendor
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        user.Dispose()
    End Sub

    ''' <summary>Runs the action while ping.sunet.se does not resolve, as when the computer is offline.</summary>
    Protected Shared Sub Offline(ByVal action As Action)
        Dim hosts As String = File.ReadAllText("/etc/hosts")
        File.WriteAllText("/etc/hosts", String.Join(vbLf, hosts.Split(CChar(vbLf)).Where(Function(line) Not line.EndsWith(" ping.sunet.se"))))
        Try
            action()
        Finally
            File.WriteAllText("/etc/hosts", hosts)
        End Try
    End Sub
End Class
