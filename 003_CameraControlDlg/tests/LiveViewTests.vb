Imports System.Net
Imports System.Net.Sockets
Imports LumixCamera

''' <summary>Live view from the camera's stand-in, on loopback and a free port.</summary>
Public Class LiveViewTests

    ''' <summary>
    ''' Binding port 0 lets the system pick a free port; the probe is closed on return, so the test
    ''' can bind that port itself.
    ''' </summary>
    Private Shared Function FreierPort() As Integer
        Using probe As New UdpClient(0)
            Return CType(probe.Client.LocalEndPoint, IPEndPoint).Port
        End Using
    End Function

    ' Sends frames until the picture shows one of the given size: the worker may bind its port
    ' only after the first datagrams.
    Private Shared Function Zeigt(ByVal b As Bediener, ByVal port As Integer, ByVal kopf As Integer, ByVal groesse As Size) As Boolean
        Dim bild As PictureBox = CType(b.Teil("PictureBox1"), PictureBox)
        For versuch As Integer = 1 To 50
            ' Sends one datagram numbered 1 with no wait. The header length kopf decides whether
            ' the control takes the frame as expected (167) or raises Schlafbild.
            Kamera.Senden("127.0.0.1", port, 1, 0, kopf, groesse)
            Gui.Warten(100)
            ' Comparing sizes tells a new frame apart from an earlier one of a different size.
            ' There are up to 50 tries of 100 ms each, about 5 s.
            If bild.Image IsNot Nothing AndAlso bild.Image.Size = groesse Then Return True
        Next
        Return False
    End Function

    ' Stops live view and waits until the worker has let its port go.
    Private Shared Sub Anhalten(ByVal b As Bediener, ByVal port As Integer)
        ' The worker may release its socket only after LiveViewStop returns, so the loop below
        ' probes the port.
        b.Lumix.LiveViewStop()
        For versuch As Integer = 1 To 50
            Gui.Warten(100)
            Try
                ' Binding the same port works only once the worker's socket is closed; the probe
                ' is closed again at once.
                Using wieder As New UdpClient(port)
                End Using
                Return
            Catch ex As SocketException
            End Try
        Next
        ' Reached only after 50 failed binds, about 5 s.
        Assert.True(False, "the port stays bound after LiveViewStop")
    End Sub

    <Fact>
    Public Sub FramesAreShownAndStopFreesThePortForANewStart()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        Dim port As Integer = FreierPort()
                        ' Address and port are both passed as strings, as a COM host passes them.
                        b.Lumix.LiveViewStart("127.0.0.1", port.ToString())
                        Assert.True(Zeigt(b, port, 167, New Size(320, 240)))
                        ' Ganzbild reports the size of the last full frame received.
                        Assert.Equal(New Size(320, 240), b.Lumix.Ganzbild)
                        ' Kept so the test can check, after the restart, that the next frame
                        ' replaces and disposes it.
                        Dim erstes As Image = CType(b.Teil("PictureBox1"), PictureBox).Image
                        Anhalten(b, port)

                        b.Lumix.LiveViewStart("127.0.0.1", port.ToString())
                        ' A new size proves the frame arrived after the restart.
                        Assert.True(Zeigt(b, port, 167, New Size(400, 300)))
                        Assert.Equal(New Size(400, 300), b.Lumix.Ganzbild)
                        ' A replaced frame is disposed: reading its size throws.
                        Assert.Throws(Of ArgumentException)(Function() erstes.Width)
                        Anhalten(b, port)
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub AnotherHeaderLengthRaisesSchlafbildWithTheOffset()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        Dim port As Integer = FreierPort()
                        Dim gemeldet As New Concurrent.ConcurrentQueue(Of String)
                        ' Appends a note if the event is raised off the GUI thread; the note would
                        ' make the "100" check below fail.
                        AddHandler b.Lumix.Schlafbild, Sub(nr As String) gemeldet.Enqueue(nr & If(b.Lumix.InvokeRequired, " off the control's thread", ""))
                        b.Lumix.LiveViewStart("127.0.0.1", port.ToString())
                        Assert.True(Zeigt(b, port, 167, New Size(320, 240)))
                        ' A 167-byte header is the expected one, so no Schlafbild is raised.
                        Assert.Empty(gemeldet)
                        ' A frame behind a 100-byte header is still shown, as its size proves, and
                        ' the event reports 100 as text.
                        Assert.True(Zeigt(b, port, 100, New Size(200, 150)))
                        ' Distinct, because each retry in Zeigt may raise the event again.
                        Assert.Equal("100", gemeldet.Distinct().Single())
                        Anhalten(b, port)
                    End Using
                End Sub)
    End Sub

    <Fact>
    Public Sub AnUnreadableAddressOrPortThrowsToTheCaller()
        Gui.Run(Sub()
                    Using b As New Bediener()
                        ' A host name instead of an address gives FormatException, and a
                        ' non-numeric port gives InvalidCastException; both are thrown straight
                        ' from LiveViewStart to the caller.
                        Assert.Throws(Of FormatException)(Sub() b.Lumix.LiveViewStart("kamera", "5600"))
                        Assert.Throws(Of InvalidCastException)(Sub() b.Lumix.LiveViewStart("127.0.0.1", "fünf"))
                    End Using
                End Sub)
    End Sub

End Class
