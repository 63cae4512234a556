' Stand-in for the TAP driver installer (openvpn\driver\i386\tapinstall.exe): the virtual network
' adapter is a device that can't be had here, so its state is the file tap0901.installed in the
' working folder, which the OpenVPN stand-in reads.
' "remove tap0901" deletes it, "install <inf> tap0901" creates it; both exit 0.
Module TapInstall
    Public Const AdapterFile As String = "tap0901.installed"

    Function Main(ByVal args As String()) As Integer
        If args.Length >= 2 AndAlso args(0) = "remove" AndAlso args(1) = "tap0901" Then
            IO.File.Delete(AdapterFile)
            Console.WriteLine("1 device(s) were removed.")
            Return 0
        ElseIf args.Length >= 3 AndAlso args(0) = "install" AndAlso args(2) = "tap0901" Then
            IO.File.WriteAllText(AdapterFile, args(1))
            Console.WriteLine("Drivers installed successfully.")
            Return 0
        End If
        Console.Error.WriteLine("usage: tapinstall remove tap0901 | install <inf> tap0901")
        Return 1
    End Function
End Module
