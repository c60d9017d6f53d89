' Does a COM host's part for LUMIXControl: one form that holds the control, live view from the
' camera at the given address and port, and the control's events printed to standard output.
' With --register or --unregister it does regasm's part instead.
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports CameraControlDlg

Module Programm

    <STAThread>
    Function Main(ByVal args As String()) As Integer
        ' Only a single argument selects registration; it invokes the same attributed methods that
        ' regasm calls.
        If args.Length = 1 AndAlso (args(0) = "--register" OrElse args(0) = "--unregister") Then
            Dim attribut As Type = If(args(0) = "--register", GetType(ComRegisterFunctionAttribute), GetType(ComUnregisterFunctionAttribute))
            For Each m As MethodInfo In GetType(LUMIXControl).GetMethods(BindingFlags.Static Or BindingFlags.Public Or BindingFlags.NonPublic)
                ' Every matching method is invoked, not only the first, each with the control's
                ' type as its argument.
                If m.GetCustomAttributes(attribut, False).Length > 0 Then m.Invoke(Nothing, {GetType(LUMIXControl)})
            Next
            Console.WriteLine(If(args(0) = "--register", "registered", "unregistered") & " CLSID\{" & LUMIXControl.ClassId & "}")
            Return 0
        End If
        ' Live view needs an address, a port and the scale; any further arguments are ignored.
        If args.Length < 3 Then
            Console.Error.WriteLine("usage: LumixExample camera-address port mm-across-picture | --register | --unregister")
            Return 2
        End If

        Dim lumix As New LUMIXControl()
        ' FixedSingle keeps the form from being resized away from the control's size.
        Dim form As New Form() With {.Text = "LUMIX", .FormBorderStyle = FormBorderStyle.FixedSingle}
        form.ClientSize = lumix.Size
        form.Controls.Add(lumix)
        AddHandler lumix.Click, Sub() Console.WriteLine("Click")
        AddHandler lumix.DblClick, Sub() Console.WriteLine("DblClick")
        AddHandler lumix.Schlafbild, Sub(nr As String) Console.WriteLine("Schlafbild " & nr)
        AddHandler form.Shown, Sub()
                                   ' Parsed in the invariant culture, so "12.5" means 12.5 on any
                                   ' locale; an unreadable number throws inside the Shown handler.
                                   lumix.Maßstab = Double.Parse(args(2), Globalization.CultureInfo.InvariantCulture)
                                   ' Started only after the form has been shown.
                                   lumix.LiveViewStart(args(0), args(1))
                                   Console.WriteLine("live view from " & args(0) & ":" & args(1) & ", " & lumix.Maßstab & " mm across")
                               End Sub
        ' Stops live view when the window closes.
        AddHandler form.FormClosing, Sub() lumix.LiveViewStop()
        ' Returns 0 once the form has closed; 2 above marks a usage error.
        Application.Run(form)
        Return 0
    End Function

End Module
