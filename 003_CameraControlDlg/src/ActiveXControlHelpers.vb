Imports System.Runtime.CompilerServices

''' <summary>
''' Helpers for a user control that an ActiveX container hosts: OLE colours, and focus leaving the
''' whole control.
''' </summary>
Friend Module ActiveXControlHelpers

    ' The validation handler wired for each control, keyed by the control that owns it (the
    ' handler's target), so HandleFocus can run it when that control loses focus itself.
    Private ReadOnly Validierung As New ConditionalWeakTable(Of Object, EventHandler)

    Friend Function GetOleColorFromColor(ByVal farbe As Color) As Integer
        Return ColorTranslator.ToOle(farbe)
    End Function

    Friend Function GetColorFromOleColor(ByVal oleFarbe As Integer) As Color
        Return ColorTranslator.FromOle(oleFarbe)
    End Function

    ''' <summary>
    ''' Runs the handler whenever the control, or any control inside it, loses focus. The handler
    ''' decides whether focus has left the whole user control.
    ''' </summary>
    Friend Sub WireUpHandlers(ByVal ctl As Control, ByVal ValidationHandler As EventHandler)
        AddHandler ctl.LostFocus, ValidationHandler
        For Each kind As Control In ctl.Controls
            WireUpHandlers(kind, ValidationHandler)
        Next
        Validierung.Remove(ValidationHandler.Target)
        Validierung.Add(ValidationHandler.Target, ValidationHandler)
    End Sub

    ''' <summary>
    ''' Called when the user control itself loses focus: runs the validation handler wired for it,
    ''' which raises Leave and validation once focus is outside the control.
    ''' </summary>
    Friend Sub HandleFocus(ByVal ctl As Control)
        Dim handler As EventHandler = Nothing
        If Validierung.TryGetValue(ctl, handler) Then
            handler(ctl, EventArgs.Empty)
        End If
    End Sub

End Module
