Imports System.Reflection
Imports CameraControlDlg

''' <summary>
''' A LUMIXControl on a form sized to it, as the example holds it, worked as a user works it: the
''' mouse events and clicks reach the control's own handlers.
''' </summary>
Friend NotInheritable Class Bediener
    Implements IDisposable

    Public ReadOnly Lumix As New LUMIXControl()
    Private ReadOnly Fenster As New Form()

    Public Sub New()
        Fenster.ClientSize = Lumix.Size
        Fenster.Controls.Add(Lumix)
        Fenster.Show()
        Gui.Warten()
    End Sub

    Public Function Teil(ByVal name As String) As Control
        Return Lumix.Controls.Find(name, True)(0)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Teil(name).Text
    End Function

    Public Function An(ByVal name As String) As Boolean
        Return CType(Teil(name), CheckBox).Checked
    End Function

    Private Shared Sub Ausloesen(ByVal ziel As Control, ByVal methode As String, ByVal args As EventArgs)
        GetType(Control).GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(ziel, {args})
    End Sub

    Public Sub Maus(ByVal name As String, ByVal art As String, ByVal taste As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Ausloesen(Teil(name), "OnMouse" & art, New MouseEventArgs(taste, 1, x, y, 0))
    End Sub

    ''' <summary>Presses a button on the picture at one point and lets it go there.</summary>
    Public Sub Klick(ByVal name As String, ByVal taste As MouseButtons, ByVal x As Integer, ByVal y As Integer)
        Maus(name, "Down", taste, x, y)
        Maus(name, "Up", taste, x, y)
    End Sub

    ''' <summary>Drags on the overlay from one point to another with a button held.</summary>
    Public Sub Ziehen(ByVal taste As MouseButtons, ByVal x0 As Integer, ByVal y0 As Integer, ByVal x1 As Integer, ByVal y1 As Integer)
        Maus("Meßfeld", "Down", taste, x0, y0)
        Maus("Meßfeld", "Move", taste, (x0 + x1) \ 2, (y0 + y1) \ 2)
        Maus("Meßfeld", "Move", taste, x1, y1)
        Maus("Meßfeld", "Up", taste, x1, y1)
    End Sub

    ''' <summary>A click on a button or the title.</summary>
    Public Sub Klick(ByVal name As String)
        Ausloesen(Teil(name), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>What the picture shows, drawn as it is painted.</summary>
    Public Function Bild() As Bitmap
        Dim aufnahme As New Bitmap(Teil("PictureBox1").Width, Teil("PictureBox1").Height)
        Teil("PictureBox1").DrawToBitmap(aufnahme, New Rectangle(Point.Empty, aufnahme.Size))
        Return aufnahme
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Fenster.Dispose()
    End Sub

End Class
