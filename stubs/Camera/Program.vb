' Starts the camera stand-in (CameraStandIn.vb), not a camera:
'   CameraStandIn.exe [port path, default /dev/ttyUSB9] [name=value ...]
' The name=value arguments preset registers, for example model=24 rev=124.
Module Program
    Sub Main(args As String())
        Dim camera As New CameraStandIn(If(args.Length > 0, args(0), "/dev/ttyUSB9"))
        For Each nameValue In args.Skip(1)
            camera.Preset(nameValue)
        Next
        camera.Open()
        Console.WriteLine("camera stand-in on " & camera.PortPath)
        camera.Run()
    End Sub
End Module
