''' <summary>
''' Tests Form1 and Form2 against four uninstall keys that the shared constructor writes once into a
''' temporary Mono registry: two with display names, one without a DisplayName and one with an empty
''' one. The tests check the title and icons, the list and count made by the enumerate button, and
''' the text readInsApp returns with and without hidden keys.
''' </summary>
Public Class Form1Tests

    ' The forms read HKLM through Mono's registry, which lives in the folder that MONO_REGISTRY_PATH
    ' names: each run writes its own keys into a new temporary folder.
    Shared Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName()))
        ' CreateSubKey opens or creates the key, and each subkey below it counts as one entry.
        Dim uninstall = Microsoft.Win32.Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall")
        uninstall.CreateSubKey("Zeta").SetValue("DisplayName", "Zeta Tool")
        uninstall.CreateSubKey("Alpha").SetValue("DisplayName", "Альфа")
        uninstall.CreateSubKey("NoName").SetValue("UninstallString", "remove.exe")
        ' These two keys are the cases the forms mark as hidden: a missing DisplayName and an
        ' empty one.
        uninstall.CreateSubKey("EmptyName").SetValue("DisplayName", "")
        uninstall.Close()
    End Sub

    <Fact>
    Public Sub StartLoadsBothFormsWithTheirIcons()
        Using main As New simARPapp.Form1, options As New simARPapp.Form2
            Assert.Equal("Перечислитель установленных программ", main.Text)
            Assert.NotNull(main.Icon)
            Assert.NotNull(options.Icon)
        End Using
    End Sub

    <Fact>
    Public Sub EnumerateListsEveryKeySortedAndCountsThem()
        Using main As New simARPapp.Form1
            main.Show()
            Dim enumerate = CType(main.Controls.Find("Button1", True)(0), Button)
            enumerate.PerformClick()
            ' A second click shows that the list is rebuilt, not appended to, because four items
            ' remain.
            enumerate.PerformClick()
            Dim list = CType(main.Controls.Find("pList", True)(0), ListBox)
            Assert.Equal("Ключей: 4", main.Controls.Find("keyCount", True)(0).Text)
            ' Latin sorts before Cyrillic, and hidden entries come last, each showing its key name
            ' in lowercase.
            Assert.Equal(New String() {"Zeta Tool", "Альфа", "скрытый: emptyname", "скрытый: noname"}, list.Items.Cast(Of String)())
        End Using
    End Sub

    <Fact>
    Public Sub ExportTextLabelsHiddenKeysOnlyWhenAsked()
        Using main As New simARPapp.Form1
            Dim withHidden As String = main.readInsApp(True)
            Dim withoutHidden As String = main.readInsApp(False)
            Assert.StartsWith("Ключей: 4" & vbCrLf, withHidden)
            Assert.StartsWith("Ключей: 4" & vbCrLf, withoutHidden)
            ' The final empty string comes from the text ending in CRLF.
            Assert.Equal(SortedLines("Ключей: 4", "Zeta Tool", "Альфа", "скрытый: emptyname", "скрытый: noname", ""), SortedLines(withHidden.Split(New String() {vbCrLf}, StringSplitOptions.None)))
            Assert.Equal(SortedLines("Ключей: 4", "Zeta Tool", "Альфа", ""), SortedLines(withoutHidden.Split(New String() {vbCrLf}, StringSplitOptions.None)))
        End Using
    End Sub

    ' Mono lists subkeys in the order of its folders, so lines are compared without their order.
    Private Shared Function SortedLines(ParamArray lines As String()) As String()
        ' Ordinal order does not depend on the culture, and the array is sorted in place.
        Array.Sort(lines, StringComparer.Ordinal)
        Return lines
    End Function

End Class
