' A Windows Forms user control, registered for COM hosting, that shows a live image stream
' received over UDP and lets the user measure lengths, the angle between two lines, and circle
' radii on top of it. A BackgroundWorker receives datagrams, cuts each one at a two-byte start
' marker and passes the bytes to ProgressChanged, which decodes them into PictureBox1 on the UI
' thread. The transparent Meßfeld, reparented into PictureBox1, takes the mouse input and is drawn
' through the bitmap Graphics g, which Resize recreates whenever the size changes. Mouse handlers
' fill mpunktl, mpunktr and ecke, and anzeigen converts these pixel values to millimetres via the
' shared mmPerPixel, fills the Anzeige labels and copies tab-separated values to the clipboard.
' Mess_start resets all measurement state before each new measurement, and chkStrecke or chkRadius
' selects the kind.
Option Explicit On

Imports System.Runtime.InteropServices
Imports Microsoft.InteropFormTools

Imports System.Drawing.Drawing2D
Imports System.Net
Imports System.Net.Sockets
Imports System.ComponentModel

''' <summary>
''' ComClass builds the COM class, its default interface and its event interface from these three
''' GUIDs, which must stay identical to the ClassId, InterfaceId and EventsId constants; changing
''' them changes the COM identity seen by clients already registered against the control.
''' </summary>
<ComClass("B43D020B-A764-417F-8BB7-40E99F06D028", "36DC780A-8973-48A2-B56C-8EC3383D8C97", "BC2DFF25-E724-409E-84D9-F29D43D6DC35")> _
Public Class LUMIXControl
    Inherits UserControl

    Public Const ClassId As String = "B43D020B-A764-417F-8BB7-40E99F06D028"
    Public Const InterfaceId As String = "36DC780A-8973-48A2-B56C-8EC3383D8C97"
    Public Const EventsId As String = "BC2DFF25-E724-409E-84D9-F29D43D6DC35"

    Private Property i As Integer
    Public Shared letztes_Bild As String = ""

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never), _
         ComRegisterFunction()> _
    Private Shared Sub Register(ByVal t As Type)
        ComRegistration.RegisterControl(t)
    End Sub

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never), _
         ComUnregisterFunction()> _
    Private Shared Sub Unregister(ByVal t As Type)
        ComRegistration.UnregisterControl(t)
    End Sub

#Region "Control Events"

    ''' <summary>
    ''' Shadows the inherited Click with a parameterless event so COM clients get a plain Click on
    ''' the event interface; the handler below forwards every base click to it.
    ''' </summary>
    Public Shadows Event Click()
    Public Event DblClick()

    Private Sub InteropUserControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click
        RaiseEvent Click()
    End Sub

    Private Sub InteropUserControl_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        RaiseEvent DblClick()
    End Sub

    Private Sub InteropUserControl_ControlRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlRemoved
    End Sub

#End Region

#Region "Control Properties"

    ''' <summary>
    ''' Visible and Enabled are redeclared only to pass straight through to the base properties,
    ''' which places them on the control's own public COM interface.
    ''' </summary>
    Public Shadows Property Visible() As Boolean
        Get
            Return MyBase.Visible
        End Get
        Set(ByVal value As Boolean)
            MyBase.Visible = value
        End Set
    End Property

    Public Overloads Property Enabled() As Boolean
        Get
            Return MyBase.Enabled
        End Get
        Set(ByVal value As Boolean)
            MyBase.Enabled = value
        End Set
    End Property


    ''' <summary>
    ''' COM hosts exchange colours as Integer OLE colour values; the getter and setter convert to
    ''' and from System.Drawing.Color through the helper functions.
    ''' </summary>
    Public Property ForegroundColor() As Integer
        Get
            Return GetOleColorFromColor(MyBase.ForeColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.ForeColor = GetColorFromOleColor(value)
        End Set
    End Property

    Public Property BackgroundColor() As Integer
        Get
            Return GetOleColorFromColor(MyBase.BackColor)
        End Get
        Set(ByVal value As Integer)
            MyBase.BackColor = GetColorFromOleColor(value)
        End Set
    End Property


    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Overrides Property BackgroundImage() As Drawing.Image
        Get
            Return Nothing
        End Get
        Set(ByVal value As Drawing.Image)
            ' Reading always yields Nothing; a non-null assignment shows a message box, and in
            ' every case the base image is set to Nothing.
            If Not (value Is Nothing) Then
                MsgBox("Setting the background image of an Interop UserControl is not supported, please use a PictureBox instead.", MsgBoxStyle.Information)
            End If
            MyBase.BackgroundImage = Nothing

        End Set
    End Property

    ''' <summary>
    ''' Modell, Zielbild and INI wrap Shared fields, so setting them on one control instance changes
    ''' the value seen by every instance in the process.
    ''' </summary>
    Public Property Modell As String
        Get
            Return ModellName
        End Get
        Set(value As String)
            ModellName = value
        End Set
    End Property

    Public Shared Ziel_Bild As String
    Public Shared INI_File As String
    Public Shared ModellName As String

    Public Property Zielbild As String
        Get
            Return Ziel_Bild
        End Get
        Set(value As String)
            Ziel_Bild = value
        End Set
    End Property

    Public Property INI As String
        Get
            Return INI_File
        End Get
        Set(value As String)
            INI_File = value
        End Set
    End Property

    ''' <summary>
    ''' Wraps ZoomFactor; anzeigen sets ZoomFactor to 1 before computing, so a value set here is
    ''' replaced on the next measurement update.
    ''' </summary>
    Public Property Zoom As Double
        Get
            Return ZoomFactor
        End Get
        Set(value As Double)
            ZoomFactor = value
        End Set
    End Property

    ''' <summary>
    ''' ZoomFenster is given in camera image pixels; PictureBox1_Paint scales it to display size
    ''' before drawing it.
    ''' </summary>
    Public ZoomFenster As System.Drawing.Rectangle

    ''' <summary>
    ''' Size of the last decoded frame, written by BackgroundWorker1_ProgressChanged.
    ''' </summary>
    Public Ganzbild As Size
    Public ReadOnly Property Aktiv() As Boolean
        Get
            Return verbunden
        End Get
    End Property

    ''' <summary>
    ''' Millimetres per Meßfeld pixel, Shared by all instances; anzeigen multiplies every pixel
    ''' length by it.
    ''' </summary>
    Public Shared mmPerPixel As Double
    ''' <summary>
    ''' Maßstab is the millimetre width of the whole Meßfeld: with width 800, setting 100 makes
    ''' mmPerPixel 0.125, and because the getter multiplies by the current width, after a resize to
    ''' 400 it reports 50 while mmPerPixel stays 0.125.
    ''' </summary>
    Public Property Maßstab() As Double
        Get
            Return mmPerPixel * Meßfeld.Size.Width
        End Get
        Set(value As Double)
            mmPerPixel = value / Meßfeld.Size.Width
        End Set
    End Property

#End Region

    Public Overloads Overrides Sub Refresh()
        MyBase.Refresh()
    End Sub

    Private Sub UserControl_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LostFocus

        HandleFocus(Me)

    End Sub

    Sub New()

        InitializeComponent()

        OnCreateControl()

    End Sub

    <System.Security.Permissions.SecurityPermissionAttribute(System.Security.Permissions.SecurityAction.LinkDemand, Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
        Const WM_SETFOCUS As Integer = &H7
        Const WM_PARENTNOTIFY As Integer = &H210
        Const WM_DESTROY As Integer = &H2
        Const WM_LBUTTONDOWN As Integer = &H201
        Const WM_RBUTTONDOWN As Integer = &H204

        If m.Msg = WM_SETFOCUS Then
            Me.OnEnter(New System.EventArgs)
        ElseIf m.Msg = WM_PARENTNOTIFY AndAlso (m.WParam.ToInt32 = WM_LBUTTONDOWN OrElse m.WParam.ToInt32 = WM_RBUTTONDOWN) Then
            If Not Me.ContainsFocus Then
                Me.OnEnter(New System.EventArgs)
            End If
        ElseIf m.Msg = WM_DESTROY AndAlso Not Me.IsDisposed AndAlso Not Me.Disposing Then
            Me.Dispose()
        End If

        MyBase.WndProc(m)
    End Sub

    Private Sub InteropUserControl_ControlAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.ControlEventArgs) Handles Me.ControlAdded

        ' Runs each time a child control is added: the child gets ValidationHandler wired, and
        ' size and Meßfeld setup are reapplied each time. Setting Width and Height raises Resize
        ' when the size changes, which rebuilds the overlay bitmap.
        ActiveXControlHelpers.WireUpHandlers(e.Control, AddressOf ValidationHandler)

        Me.Width = 800
        Me.Height = 623

        Meßfeld.Top = 0
        Meßfeld.Left = 0

        Meßfeld.BackColor = Color.Transparent
        Meßfeld.Visible = False
        Messbalken.Visible = False

    End Sub

    ''' <summary>
    ''' Raises Leave, Validating and Validated by hand when focus has left the control entirely and
    ''' does nothing while focus is still inside. Validating runs only if CausesValidation is set; a
    ''' cancel returns focus to ActiveControl, otherwise Validated follows.
    ''' </summary>
    Friend Sub ValidationHandler(ByVal sender As Object, ByVal e As System.EventArgs)
        If Me.ContainsFocus Then
            Return
        End If
        Me.OnLeave(e)

        Dim canceled As Boolean
        If Me.CausesValidation Then
            Dim ce As New System.ComponentModel.CancelEventArgs
            Me.OnValidating(ce)
            canceled = ce.Cancel
            If canceled AndAlso Not (Me.ActiveControl Is Nothing) Then
                Me.ActiveControl.Focus()
            Else
                Me.OnValidated(e)
            End If
        End If
    End Sub


#Region "LUMIX"
    ''' <summary>
    ''' Schlafbild is raised from the receiver loop through BeginInvoke; the other three events are
    ''' raised by Rueckmeldung.
    ''' </summary>
    Public Event BildFertig(ByVal Bildpfad As String)
    Public Event KameraFertig(ByVal Meldung As String)
    Public Event KameraGetrennt(ByVal Meldung As String)
    Public Event Schlafbild(ByVal Nr As String)

    Private verbunden As Boolean = False ' Verbindung mit Kamera
    Private LVThread As System.Threading.Thread
    Private Structure Kreis
        Private Mitte As System.Drawing.Point
        Private Radius As Double
    End Structure
    ''' <summary>
    ''' Index 0 and 1 are start and end of the left-button and right-button measuring lines in
    ''' Meßfeld pixels; lflag and rflag are True while the matching button drag is in progress.
    ''' </summary>
    Private mpunktl(1) As Point
    Private mpunktr(1) As Point
    Private lflag As Boolean
    Private rflag As Boolean
    ''' <summary>
    ''' ecke(1) to ecke(3) collect the three clicked circle points, with X = -1 marking a free slot;
    ''' ecke(0) receives the computed centre and Radius the radius in whole pixels.
    ''' </summary>
    Private ecke(3) As Point
    Private Radius As Integer


    ''' <summary>
    ''' PenL and PenR draw the measuring lines (arrow caps are set in Load), PenKL the circle and
    ''' point markers, PenP the helper lines; the Disposed handler releases all five pens.
    ''' </summary>
    Private PenL As New Pen(Color.Red, 10)
    Private PenR As New Pen(Color.LimeGreen, 10)
    Private PenKL As New Pen(Color.Red, 5)
    Private PenKR As New Pen(Color.LimeGreen, 5)
    Private PenP As New Pen(Color.Violet, 2)
    Private OldX, OldY As Integer
    Public Test As Boolean


    Private UKreis(1) As Kreis
    Private ZoomFactor As Double
    '*****************************************************************************
    '............Ereignis weitergeben
    '*****************************************************************************
    Private Sub Rueckmeldung(ByVal Item As String, ByVal Meldung As String)
        ' Maps a status text to the matching event; any other text raises nothing. With Test set,
        ' the next finished picture is reported as path plus "|Test" and Test goes back to False,
        ' so the marker applies to one picture only.
        Select Case Item
            Case "Bild fertig"
                If Test Then
                    RaiseEvent BildFertig(Meldung & "|Test")
                    Test = False
                Else
                    RaiseEvent BildFertig(Meldung)
                End If
            Case "Kamera bereit"
                RaiseEvent KameraFertig(Meldung)
            Case "Kamera getrennt"
                RaiseEvent KameraGetrennt(Meldung)
        End Select

    End Sub
#Region "Liveview"
    ''' <summary>
    ''' Stores address and port in Shared fields and starts the receiver unless it already runs; the
    ''' worker reads them only at its start, so values from a call made while it runs apply from the
    ''' next start. IPAddress.Parse throws on text that is not an address, and Port is converted
    ''' implicitly to Integer.
    ''' </summary>
    Public Sub LiveViewStart(ByVal IP As String, ByVal Port As String)
        ' LiveView starten
        HostIP = IPAddress.Parse(IP)
        listenPort = Port
        If BackgroundWorker1.IsBusy <> True Then
            ' Start the asynchronous operation.
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Public Sub LiveViewStop()
        ' Only requests cancellation; the worker notices it at the top of its next loop pass,
        ' closes the socket and ends.
        BackgroundWorker1.CancelAsync()
        ' Liveview beenden
        BackgroundWorker1.CancelAsync()
    End Sub

    Private Shared listenPort As Integer
    Private Shared HostIP As System.Net.IPAddress


    ''' <summary>
    ''' Clicking the title swaps between length and radius mode; with neither checked nothing is
    ''' swapped and Mess_start then hides the overlay.
    ''' </summary>
    Private Sub Messtitel_Click(sender As Object, e As EventArgs) Handles Messtitel.Click
        If chkStrecke.Checked Then
            chkStrecke.Checked = False
            chkRadius.Checked = True
        Else
            If chkRadius.Checked Then
                chkStrecke.Checked = True
                chkRadius.Checked = False
            End If
        End If
        Mess_start()
    End Sub

    ''' <summary>
    ''' Runs on a worker thread: binds a UdpClient to listenPort and polls Available without
    ''' blocking, so a cancel request is noticed between datagrams.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        ' eine Bildübertragung starten
        Dim worker As BackgroundWorker = CType(sender, BackgroundWorker)
        Dim Endflag As Boolean = False

        Dim Empfang As New UdpClient(listenPort)
        Dim EndPoint As New IPEndPoint(HostIP, listenPort)

        Try

            Dim datagram As Byte()

            Dim i As Integer
            Dim datei As Byte()
            Dim Start As Integer

            While Endflag = False
                If (BackgroundWorker1.CancellationPending = True) Then
                    e.Cancel = True

                    Empfang.Close()
                    Exit Sub
                Else
                    If Empfang.Available > 0 Then

                        ' Receive overwrites EndPoint with the sender's address, so HostIP only
                        ' supplies its initial value.
                        datagram = Empfang.Receive(EndPoint)
                        ' Suche nach SPI- Kommando (Dateibeginn)
                        For i = 0 To datagram.Length - 2
                            If datagram(i) = 255 And datagram(i + 1) = 216 Then Exit For
                        Next
                        ' If the marker is not found, the loop ends with i = datagram.Length - 1,
                        ' giving a one-byte tail that ProgressChanged turns into an empty picture;
                        ' a marker at offset 0 or a datagram shorter than two bytes gives Start =
                        ' 0 and is dropped.
                        Start = i

                        If Start > 0 Then
                            ' Copies from the marker to the end: a 1000-byte datagram with the
                            ' marker at 167 yields datei of 833 bytes, indices 0 to 832.
                            ReDim datei(datagram.Length - Start - 1)
                            Array.Copy(datagram, Start, datei, 0, datagram.Length - Start)
                            ' Any start offset other than 167 raises Schlafbild with the offset as
                            ' text, on the control's thread.
                            If Start <> 167 Then
                                Dim Nr As String = Start.ToString
                                Me.BeginInvoke(Sub() RaiseEvent Schlafbild(Nr))
                            End If
                            ' ReportProgress hands the byte array to ProgressChanged on the thread
                            ' that started the worker; the percentage argument is not used.
                            worker.ReportProgress(0, datei)
                        End If
                    End If
                End If
            End While
        Catch x As Exception
            ' Any exception ends the loop and the worker after a message box; Finally closes the
            ' socket on every exit, including after Exit Sub in the cancel branch.
            MsgBox("Fehler in LiveView")
        Finally
            ' alles abräumen
            Empfang.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread for each reported frame and ignores frames arriving after cancellation
    ''' was requested; the previous image is disposed before it is replaced, and bytes
    ''' Image.FromStream cannot decode clear the picture instead of stopping the stream.
    ''' </summary>
    Private Sub BackgroundWorker1_ProgressChanged(ByVal sender As Object, ByVal e As ProgressChangedEventArgs) Handles BackgroundWorker1.ProgressChanged

        ' LiveView-Bild anzeigen
        If (Not Me.BackgroundWorker1.CancellationPending) Then
            Dim datei As Byte()
            Dim ms As IO.MemoryStream
            datei = CType(e.UserState, Byte())
            Try
                If PictureBox1.Image IsNot Nothing Then PictureBox1.Image.Dispose()
                ' GetUpperBound(0) > 0 needs at least two bytes, so the one-byte tail from a
                ' datagram without marker lands in the Else branch.
                If datei.GetUpperBound(0) > 0 Then
                    ms = New IO.MemoryStream(datei)
                    PictureBox1.Image = Image.FromStream(ms)
                    ' Display the Picture in Stream
                    Ganzbild = PictureBox1.Image.Size
                Else
                    PictureBox1.Image = Nothing
                End If
            Catch ex As Exception
                PictureBox1.Image = Nothing
            End Try
        End If
    End Sub

#End Region

    Private Sub lumixControl_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        PenL.Dispose()
        PenR.Dispose()
        PenKL.Dispose()
        PenKR.Dispose()
        PenP.Dispose()

    End Sub

    Private Sub PictureBox1_MouseDown(sender As Object, e As MouseEventArgs) Handles PictureBox1.MouseDown
        Dim Faktor As Single
        ' Faktor darstellung / Kameraauflösung
        Faktor = PictureBox1.Size.Width / Ganzbild.Width

        Select Case e.Button
            Case Windows.Forms.MouseButtons.Left
            Case Windows.Forms.MouseButtons.Right
                ' Right button turns the Lupe toggle off; middle button shows Meßfeld and
                ' Messbalken and starts a length measurement.
                chkLupe.Checked = False
            Case Windows.Forms.MouseButtons.Middle
                ' Mittel-Clack zum Starten
                Meßfeld.Visible = True
                Messbalken.Visible = True
                chkStrecke.Checked = True
                Mess_start()
        End Select
    End Sub

    '_________________________________________________________________________________
    Private Sub PictureBox1_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles PictureBox1.Paint
        ' Draws the ZoomFenster frame over the live image only while Meßfeld is hidden,
        ' dash-dot-dot while Lupe is checked. Coordinates scale by display width over image width:
        ' an 800-wide box and 1600-wide image give 0.5, so ZoomFenster (100,100, 200x150) becomes
        ' (50,50, 100x75). With Drehung checked the frame is mirrored on both axes as for a 180°
        ' turn: in an 800x600 box it starts at x = 800-50-100 = 650, y = 600-50-75 = 475.
        Dim Faktor As Single

        Dim mstift As Pen = New Pen(Color.Violet, 2)
        If Meßfeld.Visible = False Then
            If chkLupe.Checked = False Then
                mstift.DashStyle = Drawing2D.DashStyle.Solid
            Else
                mstift.DashStyle = Drawing2D.DashStyle.DashDotDot
            End If

            If IsNothing(PictureBox1.Image) = False Then
                ' Faktor Darstellung / Kameraauflösung
                Faktor = PictureBox1.Size.Width / PictureBox1.Image.Size.Width
                If Drehung.Checked = False Then
                    e.Graphics.DrawRectangle(mstift, CInt(ZoomFenster.Location.X * Faktor), CInt(ZoomFenster.Location.Y * Faktor), CInt(ZoomFenster.Size.Width * Faktor), CInt(ZoomFenster.Size.Height * Faktor))
                Else
                    e.Graphics.DrawRectangle(mstift, CInt(((PictureBox1.Size.Width) - (ZoomFenster.Location.X * Faktor)) - (ZoomFenster.Size.Width * Faktor)), CInt(PictureBox1.Size.Height - (ZoomFenster.Location.Y * Faktor) - (ZoomFenster.Size.Height * Faktor)), CInt(ZoomFenster.Size.Width * Faktor), CInt(ZoomFenster.Size.Height * Faktor))

                End If

            End If
        End If
        mstift.Dispose()

    End Sub

#Region "Meßfeld"

    '_________________________________________________________________________________
    Private Sub Meßfeld_MouseDown(sender As Object, e As MouseEventArgs) Handles Meßfeld.MouseDown
        ' Middle button ends measuring and hides the overlay. Left button in radius mode fills the
        ' next free ecke slot, and when all three were already set, Mess_start first frees them,
        ' so a fourth click starts a new circle. Left button in length mode restarts the whole
        ' measurement, which also clears the right line; right button anchors the right line, or
        ' restarts in radius mode.
        If e.Button = Windows.Forms.MouseButtons.Middle Then
            ' Mittel-Clack zum Ende
            Meßfeld.Visible = False
            Messbalken.Visible = False
            chkRadius.Checked = False
            chkStrecke.Checked = False
        ElseIf e.Button = Windows.Forms.MouseButtons.Left Then
            If chkRadius.Checked = True Then
                ' Radius messen
                Dim z As Integer
                If ecke(1).X >= 0 And ecke(2).X >= 0 And ecke(3).X >= 0 Then Mess_start()

                ' z is left at the slot just filled; reaching 3 means three points are known and
                ' anzeigen computes the circle.
                For z = 1 To 3
                    If ecke(z).X = -1 Then
                        ecke(z).X = e.X
                        ecke(z).Y = e.Y
                        Exit For
                    End If
                Next

                ' Marks the click with a 15-pixel circle centred on it, drawn into the overlay
                ' bitmap through g.
                g.DrawEllipse(PenKL, e.X - 7, e.Y - 7, 15, 15)
                If z = 3 Then anzeigen()
            Else
                ' Strecke messen
                ' bei linkem Clack
                Mess_start()
                mpunktl(0).X = e.X
                mpunktl(0).Y = e.Y
                lflag = True
            End If

        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            ' Resets both right-line points to zero before the right line is anchored.
            ReDim mpunktr(1)
            If chkRadius.Checked = True Then
                Mess_start()
                Exit Sub
            Else
                ' bei rechtem Clack
                mpunktr(0).X = e.X
                mpunktr(0).Y = e.Y
                rflag = True

            End If
        End If
        ' Repaints Meßfeld so the changes made to its bitmap become visible.
        Meßfeld.Refresh()
        OldX = e.X
        OldY = e.Y
    End Sub

    '_________________________________________________________________________________
    Private Sub Meßfeld_MouseMove(sender As Object, e As MouseEventArgs) Handles Meßfeld.MouseMove
        ' While a drag is active, clears the overlay and redraws: the left line alone for a left
        ' drag, or the left line plus the right line for a right drag, then perpendicular helper
        ' lines through both ends of the dragged line, then the readings.
        Dim cflag As Boolean = True
        Dim alpha As Double
        Dim ix0, iy0 As Integer
        If lflag = True Or rflag = True Then
            g.Clear(Color.Transparent)

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Strecke messen
                ' bei linksem Clack
                ix0 = mpunktl(0).X
                iy0 = mpunktl(0).Y
                mpunktl(1).X = e.X
                mpunktl(1).Y = e.Y

                g.DrawLine(PenL, ix0, iy0, e.X, e.Y)

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                ' bei rechtem Clack
                ix0 = mpunktr(0).X
                iy0 = mpunktr(0).Y
                mpunktr(1).X = e.X
                mpunktr(1).Y = e.Y
                g.DrawLine(PenL, mpunktl(0).X, mpunktl(0).Y, mpunktl(1).X, mpunktl(1).Y)
                g.DrawLine(PenR, ix0, iy0, e.X, e.Y)

            End If
            If cflag Then
                ' Hilfslinien zeichnen
                If Not (ix0 = e.X And iy0 = e.Y) Then
                    Dim alpha2, xr, yg As Double
                    Dim y2 As Double
                    ' Helper lines stand perpendicular to the dragged line at each end; a vertical
                    ' line gets horizontal lines across the full width at both ends' Y, a
                    ' horizontal line gets vertical lines from the top down to 16 pixels above the
                    ' bottom.
                    If ix0 = e.X Then
                        ' senkrechte Hilfslinien

                        g.DrawLine(PenP, 0, e.Y, Meßfeld.Size.Width, e.Y)
                        g.DrawLine(PenP, 0, iy0, Meßfeld.Size.Width, iy0)
                    ElseIf iy0 = e.Y Then
                        ' waagerechte Hilfslinien

                        g.DrawLine(PenP, e.X, 0, e.X, Meßfeld.Size.Height - 16)
                        g.DrawLine(PenP, ix0, 0, ix0, Meßfeld.Size.Height - 16)
                    ElseIf ix0 <> e.X Or iy0 <> e.Y Then

                        ' schräge Hilfslinien
                        alpha = (iy0 - e.Y) / (ix0 - e.X)
                        ' alpha is the dragged line's slope and alpha2 = -1/alpha the
                        ' perpendicular's; xr is where the perpendicular through the pointer meets
                        ' y = 0 and yg where it meets x = 0. Example: from (0,0) to pointer
                        ' (100,100) gives alpha 1, alpha2 -1, xr = 100 - 100/-1 = 200 and yg = 100
                        ' + 100 = 200, so in a tall enough field the lines run from (200,0) and
                        ' from (0,200) to (100,100).
                        alpha2 = (1 / alpha) * -1

                        xr = e.X - (e.Y / alpha2)

                        yg = e.Y - (e.X * alpha2)
                        y2 = 0

                        ' bei y2 > 500 entsprechend korrigieren
                        If yg > Meßfeld.Size.Height - 16 Then
                            ' When the left-edge crossing lies below the drawing area, its Y is
                            ' moved to the lower limit and y2 becomes the perpendicular's X at
                            ' that height; otherwise y2 stays 0, the left edge.
                            yg = Meßfeld.Size.Height - 16
                            y2 = e.X + (yg / alpha2) - (e.Y / alpha2)
                        End If

                        ' For alpha > 0 the second segment ends at the point (y2, yg) found above;
                        ' otherwise it ends on the lower limit, with xr recomputed as the
                        ' perpendicular's X at that height.
                        If alpha > 0 Then
                            g.DrawLine(PenP, CInt(xr), 0, (e.X), (e.Y))
                            g.DrawLine(PenP, CInt(y2), CInt(yg), (e.X), (e.Y))
                        Else
                            g.DrawLine(PenP, CInt(xr), 0, (e.X), (e.Y))
                            yg = Meßfeld.Size.Height - 16
                            xr = e.X + (yg / alpha2) - (e.Y / alpha2)
                            g.DrawLine(PenP, CInt(xr), CInt(yg), (e.X), (e.Y))
                        End If

                        ' Schnittpunkt mit erstem Punkt
                        xr = ix0 - (iy0 / alpha2)
                        ' The same construction repeated for the perpendicular through the line's
                        ' first point (ix0, iy0).
                        yg = iy0 - (ix0 * alpha2)
                        y2 = 0

                        ' bei y2 > 500 entsprechend korrigieren
                        If yg > Meßfeld.Size.Height - 16 Then
                            yg = Meßfeld.Size.Height - 16
                            y2 = ix0 + (yg / alpha2) - (iy0 / alpha2)
                        End If

                        If alpha > 0 Then
                            g.DrawLine(PenP, CInt(xr), 0, (ix0), (iy0))
                            g.DrawLine(PenP, CInt(y2), CInt(yg), (ix0), (iy0))
                        Else
                            g.DrawLine(PenP, CInt(xr), 0, (ix0), (iy0))
                            yg = Meßfeld.Size.Height - 16
                            xr = ix0 + (yg / alpha2) - (iy0 / alpha2)
                            g.DrawLine(PenP, CInt(xr), CInt(yg), (ix0), (iy0))
                        End If
                    End If
                End If

            End If
            ' Meßwerte anzeigen
            anzeigen()

            Meßfeld.Refresh()
        End If
        OldX = e.X
        OldY = e.Y
    End Sub

    '_________________________________________________________________________________
    Private Sub Meßfeld_MouseUp(sender As Object, e As MouseEventArgs) Handles Meßfeld.MouseUp
        ' In length mode, stores the final end point, draws the finished line and updates the
        ' readings before clearing lflag or rflag; anzeigen writes AnzeigeL only while lflag is
        ' True and computes the angle only while rflag is True, so this order keeps the final
        ' values.
        If chkStrecke.Checked Then
            ' Linie
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' bei linkem Clack
                mpunktl(1).X = e.X
                mpunktl(1).Y = e.Y
                g.DrawLine(PenL, mpunktl(0).X, mpunktl(0).Y, e.X, e.Y)
                anzeigen()
                lflag = False
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                ' bei rechtem Clack
                mpunktr(1).X = e.X
                mpunktr(1).Y = e.Y
                g.DrawLine(PenR, mpunktr(0).X, mpunktr(0).Y, e.X, e.Y)
                anzeigen()
                rflag = False
            End If
        End If

        Meßfeld.Refresh()
    End Sub


    '_________________________________________________________________________________
    Private Sub Meßfeld_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles Meßfeld.Paint
        Dim z, cflag As Integer
        ' Redraws the finished measuring lines into the bitmap in length mode. In radius mode the
        ' circle and centre marker are drawn only when all three ecke points have X > 0: after the
        ' loop z is 4, so z + cflag = 7 means cflag = 3.
        If chkStrecke.Checked Then
            ' Strecke anzeigen
            If lflag = False Or rflag = True Then
                g.DrawLine(PenL, mpunktl(0).X, mpunktl(0).Y, mpunktl(1).X, mpunktl(1).Y)
            End If

            If rflag = False Then
                g.DrawLine(PenR, mpunktr(0).X, mpunktr(0).Y, mpunktr(1).X, mpunktr(1).Y)
            End If

        ElseIf chkRadius.Checked Then
            ' Kreis anzeigen
            For z = 1 To 3
                If ecke(z).X > 0 Then
                    cflag = cflag + 1
                End If
            Next
            If z + cflag = 7 Then
                g.DrawEllipse(PenKL, ecke(0).X - Radius, ecke(0).Y - Radius, Radius * 2, Radius * 2)
                g.DrawEllipse(PenKL, ecke(0).X - 7, ecke(0).Y - 7, 15, 15)
            End If
        End If
    End Sub
    '_________________________________________________________________________________
    '.............aktuellen Meßwert in Meßbalken anzeigen
    '_________________________________________________________________________________

    Private Sub anzeigen()
        ' Converts the current pixel geometry to millimetres and shows it in Messbalken: two
        ' non-zero lines in length mode give both lengths, ratio and angle; otherwise radius mode
        ' gives r and diameter from the ecke points, and length mode shows only the dragged line.
        ' Each result is copied as tab-separated text matching the header row Mess_start writes.
        Dim r0, g0, REL, l, C, plus, minus, y0 As Double

        'nur bei Strecken
        ZoomFactor = 1
        ' Example: left line from (0,0) to (30,40) gives l = 50 pixels; with mmPerPixel 0.01 this
        ' is r0 = 0.5 mm, below 1 and therefore shown as 500 µm.
        l = Math.Sqrt(((mpunktl(0).X - mpunktl(1).X) ^ 2) + ((mpunktl(0).Y - mpunktl(1).Y) ^ 2)) / ZoomFactor
        g0 = Math.Sqrt(((mpunktr(0).X - mpunktr(1).X) ^ 2) + ((mpunktr(0).Y - mpunktr(1).Y) ^ 2)) / ZoomFactor

        ' Umrechnung Pixel in mm
        r0 = l * mmPerPixel
        REL = g0 * mmPerPixel

        If l > 0 And g0 > 0 Then
            If chkStrecke.Checked Then
                ' Strecke anzeigen
                If r0 >= 1 Then
                    If lflag = True Then
                        AnzeigeL.Text = Format(r0, "##0.## mm")
                    End If
                    AnzeigeR.Text = Format(REL, "###0.## mm")
                Else
                    If lflag = True Then
                        AnzeigeL.Text = Format(r0 * 1000, "##0 µm")
                    End If
                    AnzeigeR.Text = Format(REL * 1000, "##0 µm")
                End If
                ' Alpha, Beta
                If rflag = True Then
                    C = l / g0
                    AnzeigeQ.Text = Format(C, "R/G = #0.##")
                    ' plus and minus are the slopes of the left and right lines; a vertical line
                    ' gets Math.Tan(π/2), which evaluates to a very large finite number.
                    If (mpunktl(0).X - mpunktl(1).X) = 0 Then
                        plus = Math.Tan((90 * (4 * System.Math.Atan(1))) / 180)
                    Else
                        plus = (mpunktl(0).Y - mpunktl(1).Y) / (mpunktl(0).X - mpunktl(1).X)
                    End If
                    If (mpunktr(0).X - mpunktr(1).X) = 0 Then
                        minus = Math.Tan((90 * (4 * System.Math.Atan(1))) / 180)
                    Else
                        minus = (mpunktr(0).Y - mpunktr(1).Y) / (mpunktr(0).X - mpunktr(1).X)
                    End If

                    ' Winkel A zwischen beiden Geraden
                    y0 = ((System.Math.Atan((minus - plus) / (1 + (plus * minus))) * 180) / (4 * System.Math.Atan(1))) * -1

                    ' bei negativem Ergebnis + 180
                    If y0 < 0 Then
                        ' The angle is -atan((minus - plus)/(1 + plus·minus)) in degrees folded
                        ' into 0 to 180: a horizontal left line and a right line of slope 1 give
                        ' -45, turned into 135, so Wa shows 135 ° and Wb 45 °. Perpendicular lines
                        ' make the denominator 0; Double division then yields infinity, atan gives
                        ' ±90 and the result is 90.
                        y0 = 180 + y0
                    End If
                    ' Alpha und Beta ausgeben
                    AnzeigeWa.Text = Format(y0, "##0.## °")
                    AnzeigeWb.Text = Format(180 - y0, "##0.## °")
                Else
                    ' Anzeige löschen
                    C = -1
                    ' Without an active right drag, ratio and angle are -1 and reach the clipboard
                    ' as -1.
                    y0 = -1
                    AnzeigeQ.Text = ""
                    AnzeigeWa.Text = ""
                    AnzeigeWb.Text = ""
                End If
                ' Werte kopieren Endwert + '180-Winkel'
                Clipboard.SetText(r0.ToString & Chr(9) & REL.ToString & Chr(9) & C.ToString & Chr(9) & y0.ToString & Chr(9) & (180 - y0).ToString)
            End If
        Else
            If chkRadius.Checked = True Then
                ' Radius messen

                ' Fläche berechnen
                On Error GoTo Fehler
                Dim a, b, sc, fl, r1 As Double
                ' Triangle area by the shoelace formula, then circumradius r1 = a·b·c / (4·area).
                ' Example: (0,0), (4,0), (0,3) give area 6, sides 4, 5 and 3, and r1 = 60/24 = 2.5
                ' pixels. Any runtime error in this branch, such as converting a non-finite r1
                ' from collinear points to Integer, jumps to Fehler and leaves without updating
                ' labels, clipboard or the resets below.
                fl = (0.5 * ((ecke(1).X * ecke(2).Y) - (ecke(2).X * ecke(1).Y) + (ecke(2).X * ecke(3).Y) - (ecke(3).X * ecke(2).Y) + (ecke(3).X * ecke(1).Y) - (ecke(1).X * ecke(3).Y)))

                fl = Math.Abs(fl)

                ' Radius berechnen
                a = Math.Sqrt(((ecke(2).X - ecke(1).X) ^ 2) + ((ecke(2).Y - ecke(1).Y) ^ 2))
                b = Math.Sqrt(((ecke(3).X - ecke(2).X) ^ 2) + ((ecke(3).Y - ecke(2).Y) ^ 2))
                sc = Math.Sqrt(((ecke(1).X - ecke(3).X) ^ 2) + ((ecke(1).Y - ecke(3).Y) ^ 2))
                r1 = (a * b * sc) / (4 * fl)
                Dim Ux As Double
                Dim Uy As Double
                Call umkreis(Ux, Uy)
                ' ecke and Radius hold whole numbers, so centre and radius are rounded to pixels
                ' for drawing, while r0 and REL use the unrounded r1.
                ecke(0).X = Ux
                ecke(0).Y = Uy
                Radius = r1
                ' Umrechnung in mm
                r0 = r1 * mmPerPixel / ZoomFactor
                REL = r1 * 2 * mmPerPixel / ZoomFactor

                If r0 >= 1 Then
                    AnzeigeL.Text = "r = " & Format(r0, "##0.## mm")
                    AnzeigeR.Text = "Ø = " & Format(REL, "##0.## mm")
                Else
                    AnzeigeL.Text = "r = " & Format(r0 * 1000, "##0 µm")
                    AnzeigeR.Text = "Ø = " & Format(REL * 1000, "##0 µm")
                End If
                Clipboard.SetText(r0.ToString & Chr(9) & REL.ToString)
            Else
                ' Length mode with only one line: shows whichever line is being dragged; the right
                ' value is copied after a leading tab so it lands in the second clipboard column.
                If chkStrecke.Checked Then
                    ' Strecke anzeigen
                    If lflag = True Then
                        If r0 >= 1 Then
                            AnzeigeL.Text = Format(r0, "##0.## mm")
                        Else
                            AnzeigeL.Text = Format(r0 * 1000, "##0 µm")
                        End If
                        Clipboard.SetText(r0.ToString)
                    Else
                        If rflag = True Then
                            If REL >= 1 Then
                                AnzeigeR.Text = Format(REL, "##0.## mm")
                            Else
                                AnzeigeR.Text = Format(REL * 1000, "##0 µm")
                            End If
                            Clipboard.SetText(Chr(9) & REL.ToString)
                        End If
                    End If
                End If
            End If

            ' On this path the ratio and angle fields are emptied after the values above.
            C = 0
            AnzeigeQ.Text = ""
            y0 = 0
            AnzeigeWa.Text = ""
            AnzeigeWb.Text = ""

            Messbalken.Refresh()
        End If

        Exit Sub
Fehler:
    End Sub

    ''' <summary>
    ''' Finds the circumcentre of ecke(1) to ecke(3) as the crossing of the perpendicular bisectors
    ''' of sides 1-2 and 2-3, with ux1 and ux2 as their slopes; a vertical side fixes Uy at its
    ''' midpoint Y, a horizontal side fixes Ux at its midpoint X, and the final branch solves the
    ''' rest. Example: (0,0), (4,0), (0,3): side 1-2 is horizontal, so Ux = 2; side 2-3 has slope
    ''' -0.75, ux2 = 1.333, and Uy = 1.333·(2-2) + 1.5 = 1.5.
    ''' </summary>
    Sub umkreis(ByRef Ux As Double, ByRef Uy As Double)
        ' Ux,Uy = x,y-Wert Umkreismittelpunkt
        Dim x0, y0 As Double
        Dim ux1, p2, p3, p1 As Double
        Ux = 0
        Uy = 0
        On Error GoTo Fehler

        ' Mittelpunkt 1. Seite
        x0 = (ecke(1).X + ecke(2).X) / 2
        y0 = (ecke(1).Y + ecke(2).Y) / 2

        ' Normale Mittelsenkrechte
        If (ecke(2).X - ecke(1).X) = 0 Then
            ' Seiten senkrecht
            ux1 = 0
            Uy = y0
        ElseIf (ecke(2).Y - ecke(1).Y) = 0 Then
            ' Seiten waagerecht
            ux1 = 0
            Ux = x0
        Else
            p2 = ecke(2).Y - ecke(1).Y
            p1 = ecke(2).X - ecke(1).X
            p3 = p2 / p1
            ux1 = ((1 / p3) * -1)

        End If

        Dim x02, y02 As Double
        Dim ux2 As Double
        x02 = (ecke(2).X + ecke(3).X) / 2
        y02 = (ecke(2).Y + ecke(3).Y) / 2
        ' Normale Mittelsenkrechte
        If (ecke(3).X - ecke(2).X) = 0 Then
            ' Seiten senkrecht
            ux2 = 0
            Uy = y02

        ElseIf (ecke(3).Y - ecke(2).Y) = 0 Then
            ' Seiten waagerecht

            ux2 = 0
            Ux = x02

        Else
            Dim p02, p01, pp3 As Double
            p02 = ecke(3).Y - ecke(2).Y
            p01 = ecke(3).X - ecke(2).X
            pp3 = (p02 / p01)
            ux2 = ((1 / pp3) * -1)

        End If
        ' Schnittpunkt
        ' Ux
        ' y01=m1(x-x01)+y01
        ' y02=m2(x-x02)+y02
        ' m1(x-x01)+y01=m2(x-x02)+y02
        ' m1x-m1x01+y01=m2x-m2x02+y02
        ' (y02-y01+m1x01-m2x02)=(m1-m2)x
        ' x=(y02-y01+m1x01-m2x02)/(m1-m2)

        If Ux = x0 Then
            Uy = ux2 * (Ux - x02) + y02
        ElseIf Ux = x02 Then
            Uy = ux1 * (Ux - x0) + y0

        ElseIf Uy > 0 Then
            Ux = (y02 - (ux2 * x02) - y0 + (ux1 * x0)) / (ux1 - ux2)

        Else
            ' Alles Null
            ' x=(y02-y01+m1x01-m2x02)/(m1-m2)
            Ux = (y02 - (ux2 * x02) - y0 + (ux1 * x0)) / (ux1 - ux2)

            ' uy anhand x ausrechnen
            Uy = ux1 * (Ux - x0) + y0

        End If
        Exit Sub
' Reached only through On Error; shows a message box and leaves Ux and Uy as computed so far.
Fehler:
        MsgBox("Außerhalb des Darstellungsbereiches (1)")
    End Sub


#End Region

    Private Sub LumixControl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reparenting Meßfeld into PictureBox1 with a transparent background lets the live image
        ' show through the overlay. g must already exist here, which relies on a Resize having run
        ' before Load; the arrow caps mark both ends of each measuring line.
        Meßfeld.BackColor = Color.Transparent
        Meßfeld.Parent = PictureBox1

        g.Clear(Color.Transparent)
        ' Pfeile an Enden der Maßlinien
        PenL.EndCap = Drawing2D.LineCap.ArrowAnchor
        PenL.StartCap = Drawing2D.LineCap.ArrowAnchor

        PenR.EndCap = Drawing2D.LineCap.ArrowAnchor
        PenR.StartCap = Drawing2D.LineCap.ArrowAnchor
        Messbalken.Visible = False

    End Sub
    ''' <summary>
    ''' Resets the measurement: with a mode chosen it shows the overlay, frees all ecke slots (X =
    ''' -1), zeroes both line arrays, sets the title, puts the header row for the values anzeigen
    ''' will copy on the clipboard and clears the bitmap; with no mode it hides Meßfeld and unchecks
    ''' both modes. The readings are emptied either way.
    ''' </summary>
    Private Sub Mess_start()

        If chkStrecke.Checked Or chkRadius.Checked Then
            Meßfeld.Visible = True
            Messbalken.Visible = True

            Dim z As Integer

            For z = 1 To 3
                ecke(z).X = -1
                ecke(z).Y = -1
            Next

            ' Start / Reset
            ReDim mpunktl(1), mpunktr(1)

            If Not (chkStrecke.Checked Or chkRadius.Checked) Then chkStrecke.Checked = True

            If chkStrecke.Checked = True Then
                ' Strecke messen
                Messtitel.Text = "Länge messen"
                Clipboard.SetText("Links [mm]" & Chr(9) & "Rechts [mm]" & Chr(9) & "L/R" & Chr(9) & "Winkel [°]" & Chr(9) & "'180 - Winkel [°]'")
            Else
                ' Radius messen
                Messtitel.Text = "Radius messen"
                Clipboard.SetText("Radius [mm]" & Chr(9) & "Durchmesser [mm]")
            End If

            g.Clear(Color.Transparent)
            Meßfeld.Refresh()
        Else
            ' keine Meßeinstellung
            Meßfeld.Visible = False
            chkStrecke.Checked = False
            chkRadius.Checked = False

            Messtitel.Text = ""
        End If

        ' Messbalken löschen
        AnzeigeL.Text = ""
        AnzeigeR.Text = ""
        AnzeigeQ.Text = ""
        AnzeigeWa.Text = ""
        AnzeigeWb.Text = ""

    End Sub

    '_________________________________________________________________________________
    Private Sub chkRadius_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRadius.CheckedChanged
        If chkRadius.Checked = True Then
            chkRadius.Image = My.Resources.Radius_messen_a
        Else
            chkRadius.Image = My.Resources.Radius_messen_i
        End If
    End Sub

    Private Sub chkRadius_Click(sender As Object, e As EventArgs) Handles chkRadius.Click
        ' Keeps the two modes mutually exclusive: checking Radius unchecks Strecke, then the
        ' measurement restarts in the resulting mode, or ends if neither is checked.
        If chkRadius.Checked AndAlso chkStrecke.Checked = True Then chkStrecke.Checked = False
        Mess_start()
    End Sub

    Private Sub chkStrecke_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkStrecke.CheckedChanged
        If chkStrecke.Checked = True Then
            chkStrecke.Image = My.Resources.Linie_messen_a
        Else
            chkStrecke.Image = My.Resources.Linie_messen_i
        End If
    End Sub

    Private Sub chkStrecke_Click(sender As Object, e As EventArgs) Handles chkStrecke.Click
        ' Mirror of chkRadius_Click: checking Strecke unchecks Radius before the restart.
        If chkStrecke.Checked AndAlso chkRadius.Checked = True Then chkRadius.Checked = False
        Mess_start()
    End Sub

    Private bmp As Bitmap
    Private g As Graphics
    Private Sub LUMIXControl_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps PictureBox1 below Messbalken at full width and three quarters of that as height
        ' (800 wide gives 600 high) and sizes Meßfeld to match. The overlay bitmap and its
        ' Graphics g are then replaced by a new pair of that size after disposing the old one, so
        ' anything drawn before is lost and later drawing goes to the new g.
        PictureBox1.Top = Messbalken.Height
        PictureBox1.Width = Me.Size.Width
        ' Verhältnis 4:3 bzw. Kamera 16:9
        PictureBox1.Height = 0.75 * PictureBox1.Width
        Messbalken.Width = Me.Size.Width
        Meßfeld.Top = 0
        Meßfeld.Size = PictureBox1.Size

        If g IsNot Nothing Then g.Dispose()
        If bmp IsNot Nothing Then bmp.Dispose()
        bmp = New Bitmap(Meßfeld.Size.Width, Meßfeld.Size.Height)
        Meßfeld.Image = bmp
        g = Graphics.FromImage(Meßfeld.Image)
    End Sub

    Private Sub Drehung_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Drehung.CheckedChanged
        ' Only swaps the button image; PictureBox1_Paint reads Drehung.Checked to mirror the zoom
        ' frame.
        If Drehung.Checked = True Then
            Drehung.Image = My.Resources.Drehen180
        Else
            Drehung.Image = My.Resources.Drehen0
        End If

    End Sub

    Private Sub chkLupe_CheckedChanged(sender As Object, e As EventArgs) Handles chkLupe.CheckedChanged

        ' Only the unchecked state assigns an image; checking leaves the current image in place.
        If chkLupe.Checked = True Then
        Else
            chkLupe.Image = My.Resources.lupe
        End If

    End Sub

#End Region

End Class
