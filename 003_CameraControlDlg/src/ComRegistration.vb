Imports System.Runtime.InteropServices
Imports Microsoft.Win32

''' <summary>
''' Writes and removes the registry entries an ActiveX container looks for under
''' HKEY_CLASSES_ROOT\CLSID\{class id}, beside those regasm writes itself.
''' </summary>
Friend Module ComRegistration

    ' OLEMISC_RECOMPOSEONRESIZE, OLEMISC_INSIDEOUT, OLEMISC_ACTIVATEWHENVISIBLE and
    ' OLEMISC_SETCLIENTSITEFIRST.
    Private Const MiscStatus As Integer = &H1 Or &H80 Or &H100 Or &H20000

    ''' <summary>
    ''' Builds the key path from the type's GUID in braced "B" form, upper-cased. RegisterControl
    ''' and UnregisterControl both use it, so they always address the same key.
    ''' </summary>
    Private Function Schluessel(ByVal t As Type) As String
        Return "CLSID\" & t.GUID.ToString("B").ToUpperInvariant()
    End Function

    Friend Sub RegisterControl(ByVal t As Type)
        Dim version As Version = t.Assembly.GetName().Version
        ' CreateSubKey opens the key if it already exists or creates it, so any values already
        ' there stay; each Using closes its key when the block ends.
        Using clsid As RegistryKey = Registry.ClassesRoot.CreateSubKey(Schluessel(t))
            ' The empty Control subkey is only a marker, so it is closed at once with nothing
            ' written into it.
            clsid.CreateSubKey("Control").Close()
            Using misc As RegistryKey = clsid.CreateSubKey("MiscStatus")
                ' The default value holds the flags as decimal text: 1 + 128 + 256 + 131072 =
                ' 131457.
                misc.SetValue("", MiscStatus.ToString())
            End Using
            Using typeLib As RegistryKey = clsid.CreateSubKey("TypeLib")
                ' Uses the assembly's GuidAttribute as the type library id; indexing with (0)
                ' throws if the assembly carries no such attribute.
                Dim typeLibId As GuidAttribute = CType(t.Assembly.GetCustomAttributes(GetType(GuidAttribute), False)(0), GuidAttribute)
                typeLib.SetValue("", "{" & typeLibId.Value.ToUpperInvariant() & "}")
            End Using
            Using ver As RegistryKey = clsid.CreateSubKey("Version")
                ver.SetValue("", version.Major & "." & version.Minor)
            End Using
        End Using
    End Sub

    Friend Sub UnregisterControl(ByVal t As Type)
        Using clsid As RegistryKey = Registry.ClassesRoot.OpenSubKey(Schluessel(t), True)
            ' If the class was never registered there is nothing to remove.
            If clsid Is Nothing Then Return
            For Each name As String In {"Control", "MiscStatus", "TypeLib", "Version"}
                ' Passing False lets a partly registered class be removed without an exception;
                ' the CLSID key itself is left in place.
                clsid.DeleteSubKeyTree(name, False)
            Next
        End Using
    End Sub

End Module
