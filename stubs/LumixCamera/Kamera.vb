' Stand-in for the LUMIX camera, a device that cannot be had here. It plays the camera's part in
' live view: UDP datagrams to an address and port, each a header (167 bytes by default, holding no
' FF D8 pair) followed by one JPEG frame that it draws itself, a frame counter on a plain
' background.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Net.Sockets
Imports System.Threading

Public Module Kamera

    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: LumixCamera port [address] [--count N] [--interval ms] [--header bytes] [--size WxH]")
            Return 2
        End If
        Dim adresse As String = "127.0.0.1"
        Dim anzahl As Integer = 100, abstand As Integer = 200, kopf As Integer = 167
        Dim groesse As New Size(640, 480)
        Dim i As Integer = 1
        While i < args.Length
            Select Case args(i)
                Case "--count" : i += 1 : anzahl = CInt(args(i))
                Case "--interval" : i += 1 : abstand = CInt(args(i))
                Case "--header" : i += 1 : kopf = CInt(args(i))
                Case "--size"
                    i += 1
                    Dim teile As String() = args(i).Split("x"c)
                    groesse = New Size(CInt(teile(0)), CInt(teile(1)))
                Case Else : adresse = args(i)
            End Select
            i += 1
        End While
        Console.WriteLine("sending " & anzahl & " frames of " & groesse.Width & "x" & groesse.Height & " to " & adresse & ":" & args(0) & ", header " & kopf & " bytes")
        Senden(adresse, CInt(args(0)), anzahl, abstand, kopf, groesse)
        Return 0
    End Function

    ''' <summary>Sends count frames, one every interval milliseconds.</summary>
    Public Sub Senden(ByVal adresse As String, ByVal port As Integer, ByVal anzahl As Integer, ByVal abstand As Integer, ByVal kopf As Integer, ByVal groesse As Size)
        Using udp As New UdpClient()
            For nr As Integer = 1 To anzahl
                Dim paket As Byte() = Datagramm(nr, kopf, groesse)
                udp.Send(paket, paket.Length, adresse, port)
                If nr < anzahl Then Thread.Sleep(abstand)
            Next
        End Using
    End Sub

    ''' <summary>One datagram: a header of zero bytes, then the JPEG frame.</summary>
    Public Function Datagramm(ByVal nr As Integer, ByVal kopf As Integer, ByVal groesse As Size) As Byte()
        Using bild As New Bitmap(groesse.Width, groesse.Height), g As Graphics = Graphics.FromImage(bild), jpeg As New MemoryStream()
            g.Clear(Color.SteelBlue)
            Using schrift As New Font(FontFamily.GenericSansSerif, groesse.Height / 6.0F)
                g.DrawString(nr.ToString(), schrift, Brushes.White, groesse.Width / 10.0F, groesse.Height / 3.0F)
            End Using
            jpeg.Write(New Byte(kopf - 1) {}, 0, kopf)
            bild.Save(jpeg, ImageFormat.Jpeg)
            Return jpeg.ToArray()
        End Using
    End Function

End Module
