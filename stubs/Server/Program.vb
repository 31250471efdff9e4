' Stand-in for the back-end SOAP web services the program calls (BACKOFFICEWS, SAPWS, SAPHANAWS, SAPR3WS,
' P2K8WS, P2K12WS; the real ones are .asmx services over a database). One plain HTTP listener on loopback
' answers SOAP 1.1 for all of them; it learns each operation from the program's own proxy classes and a
' generic engine (Engine.vb) serves it from a store that starts from seed.txt, steered by routes.txt.
'
'   mono Server.exe [--port N] [--reset] [--program path/BELRINIA.exe] [--store path]
Imports System.IO
Imports System.Net

Module Program

    Function Main(args As String()) As Integer
        Dim port As Integer = 80
        Dim reset As Boolean = False
        Dim programPath As String = Nothing
        Dim baseDir As String = AppDomain.CurrentDomain.BaseDirectory
        Dim storePath As String = Path.Combine(baseDir, "store.xml")
        For i As Integer = 0 To args.Length - 1
            Select Case args(i)
                Case "--port" : i += 1 : port = CInt(args(i))
                Case "--reset" : reset = True
                Case "--program" : i += 1 : programPath = args(i)
                Case "--store" : i += 1 : storePath = args(i)
            End Select
        Next
        If programPath Is Nothing Then programPath = FindProgram(baseDir)

        Dim server As New SoapServer(programPath, Path.Combine(baseDir, "seed.txt"), Path.Combine(baseDir, "routes.txt"), storePath, reset)
        server.Start(port)
        Console.WriteLine("Listening on http://localhost:" & port & "/ (" & server.Operations.Count & " operations from " & programPath & ")")
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
        Return 0
    End Function

    ' The built program: beside the server, else src/bin/Debug/net48 of the checkout the server sits in.
    Function FindProgram(baseDir As String) As String
        Dim dir As New DirectoryInfo(baseDir)
        Do While dir IsNot Nothing
            For Each candidate In {Path.Combine(dir.FullName, "BELRINIA.exe"), Path.Combine(dir.FullName, "src", "bin", "Debug", "net48", "BELRINIA.exe")}
                If File.Exists(candidate) Then Return candidate
            Next
            dir = dir.Parent
        Loop
        Throw New FileNotFoundException("BELRINIA.exe not found; build src/BELRINIA.vbproj or pass --program")
    End Function

End Module
