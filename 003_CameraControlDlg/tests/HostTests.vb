Imports System.Reflection
Imports System.Runtime.InteropServices
Imports Microsoft.Win32
Imports CameraControlDlg

Public Class HostTests

    ''' <summary>
    ''' Returns the first static method of LUMIXControl, public or not, that carries the given
    ''' attribute. It returns Nothing if there is none, and the Invoke below then fails.
    ''' </summary>
    Private Shared Function Aufruf(ByVal attribut As Type) As MethodInfo
        For Each m As MethodInfo In GetType(LUMIXControl).GetMethods(BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
            If m.GetCustomAttributes(attribut, False).Length > 0 Then Return m
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub RegisterWritesAndUnregisterRemovesTheControlKeys()
        ' The path expects ClassId without braces, in the same form Schluessel writes it.
        Dim pfad As String = "CLSID\{" & LUMIXControl.ClassId & "}"
        ' Writes to HKEY_CLASSES_ROOT for real, so the test needs the rights to do that.
        Aufruf(GetType(ComRegisterFunctionAttribute)).Invoke(Nothing, {GetType(LUMIXControl)})
        Using clsid As RegistryKey = Registry.ClassesRoot.OpenSubKey(pfad)
            Assert.NotNull(clsid.OpenSubKey("Control"))
            ' 1 + &H80 + &H100 + &H20000 = 131457, stored as decimal text.
            Assert.Equal("131457", clsid.OpenSubKey("MiscStatus").GetValue(""))
            ' A braced GUID: 36 characters made of hex digits and hyphens.
            Assert.Matches("^\{[0-9A-F-]{36}\}$", CStr(clsid.OpenSubKey("TypeLib").GetValue("")))
            Assert.Matches("^\d+\.\d+$", CStr(clsid.OpenSubKey("Version").GetValue("")))
        End Using
        Aufruf(GetType(ComUnregisterFunctionAttribute)).Invoke(Nothing, {GetType(LUMIXControl)})
        Using clsid As RegistryKey = Registry.ClassesRoot.OpenSubKey(pfad)
            For Each name As String In {"Control", "MiscStatus", "TypeLib", "Version"}
                ' The null-conditional also covers the case where the CLSID key is missing
                ' altogether.
                Assert.Null(clsid?.OpenSubKey(name))
            Next
        End Using
    End Sub

    <Fact>
    Public Sub ClicksReachTheHostAndColoursCrossAsOleColours()
        Gui.Run(Sub()
                    Using lumix As New LUMIXControl()
                        Dim log As String = ""
                        ' Click and DblClick are the control's own events; the reflection calls
                        ' below raise them through the protected OnClick and OnDoubleClick.
                        AddHandler lumix.Click, Sub() log &= "Click;"
                        AddHandler lumix.DblClick, Sub() log &= "DblClick;"
                        For Each methode As String In {"OnClick", "OnDoubleClick"}
                            GetType(Control).GetMethod(methode, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(lumix, {EventArgs.Empty})
                        Next
                        Assert.Equal("Click;DblClick;", log)
                        ' OLE colours are stored as BGR, so &HFF sets the low (red) byte and
                        ' ForeColor becomes red.
                        lumix.ForegroundColor = &HFF
                        Assert.Equal(Color.Red.ToArgb(), lumix.ForeColor.ToArgb())
                        lumix.BackColor = Color.Blue
                        ' Blue lands in the third byte of the OLE value: &HFF0000.
                        Assert.Equal(&HFF0000, lumix.BackgroundColor)
                    End Using
                End Sub)
    End Sub

    ' A COM host runs no Windows Forms validation: only the children's LostFocus reaches the
    ' control, raised here as the window system raises it.
    Private Shared Sub FokusVerloren(ByVal kind As Control)
        ' OnLostFocus is protected, so it is reached through reflection. It raises LostFocus,
        ' which WireUpHandlers hooked on every child.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(kind, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub ValidationRunsOnceFocusHasLeftTheWholeControl()
        Gui.Run(Sub()
                    Dim log As String = ""
                    Dim abbrechen As Boolean = False
                    Using form As New Form()
                        Dim lumix As New LUMIXControl()
                        ' A focusable control outside LUMIXControl, used as the place focus moves
                        ' to.
                        Dim aussen As New TextBox() With {.Top = 700}
                        form.Controls.AddRange({lumix, aussen})
                        AddHandler lumix.Leave, Sub() log &= "Leave;"
                        AddHandler lumix.Validating, Sub(s, e)
                                                         log &= "Validating;"
                                                         e.Cancel = abbrechen
                                                     End Sub
                        AddHandler lumix.Validated, Sub() log &= "Validated;"
                        form.Show()
                        Dim lupe As Control = lumix.Controls.Find("chkLupe", True)(0)
                        Dim strecke As Control = lumix.Controls.Find("chkStrecke", True)(0)
                        ' Warten lets the focus messages arrive; log is cleared afterwards so
                        ' those events are not counted.
                        strecke.Focus()
                        Gui.Warten()
                        log = ""
                        ' Focus is still inside the control, on strecke, so losing focus on lupe
                        ' raises nothing.
                        FokusVerloren(lupe)
                        Assert.Equal("", log)

                        aussen.Focus()
                        Gui.Warten()
                        log = ""
                        ' Focus now sits on aussen, outside the control, so Leave, Validating and
                        ' Validated follow in that order.
                        FokusVerloren(strecke)
                        Assert.Equal("Leave;Validating;Validated;", log)

                        ' Cancelled: no Validated, and the active child stays the active one.
                        lumix.ActiveControl = strecke
                        ' The Validating handler copies this flag into e.Cancel, so this run stops
                        ' after Validating.
                        abbrechen = True
                        log = ""
                        FokusVerloren(strecke)
                        Assert.Equal("Leave;Validating;", log)
                        ' After a cancelled validation, ActiveControl must still be strecke.
                        Assert.Same(strecke, lumix.ActiveControl)
                    End Using
                End Sub)
    End Sub

End Class
