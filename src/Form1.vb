' Lists installed programs by reading each subkey of the machine-wide Uninstall registry key and
' showing its DisplayName. Button1 fills pList and the key count on screen. Button2 asks Form2
' whether hidden entries are wanted, asks for a file, and writes the text built by readInsApp.
' Both paths open and close their own registry handles on each click, so no state is kept between
' calls.
Partial Public Class Form1

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' STAThread is required for Windows Forms and its common dialogs; Application.Run keeps the
    ''' process alive until Form1 closes.
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        Application.Run(New Form1())
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Clearing first makes each click replace the listing rather than append to it.
        pList.Items.Clear()

        Dim i As Integer
        Dim uninstallKeyPath
        Dim key As Microsoft.Win32.RegistryKey
        Dim keyPath
        Dim subKey As Microsoft.Win32.RegistryKey
        Dim displayName

        key = Microsoft.Win32.Registry.LocalMachine

        uninstallKeyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        key = key.OpenSubKey(uninstallKeyPath)

        Dim subKeyNames As String()

        subKeyNames = key.GetSubKeyNames()

        ' The count covers every subkey, including those later shown as hidden.
        keyCount.Text = "Ключей: " & subKeyNames.Length.ToString

        For i = 0 To subKeyNames.Length - 1
            keyPath = uninstallKeyPath + "\" + subKeyNames(i)
            subKey = Microsoft.Win32.Registry.LocalMachine
            subKey = subKey.OpenSubKey(keyPath)
            displayName = CStr(subKey.GetValue("DisplayName"))
            subKey.Close()
            ' A subkey with no DisplayName value yields Nothing, so a subkey named X is shown as
            ' "скрытый: X".
            If displayName = Nothing Then
                displayName = "скрытый: " & subKeyNames(i)
            End If
            pList.Items.Add(displayName)
        Next

        key.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim form2 As Form2 = New Form2
        Dim includeHiddenKeys As Boolean

        ' ShowDialog does not dispose the form, so both branches dispose it, and the checkbox is
        ' read before that.
        If form2.ShowDialog(Me) = DialogResult.OK Then
            includeHiddenKeys = form2.chkHiddenKeys.Checked
            form2.Dispose()
        Else
            form2.Dispose()
            Return
        End If

        Dim strFile As String
        save.ShowDialog()
        ' FileName is reset after use so a later cancelled dialog is not mistaken for the previous
        ' choice.
        If save.FileName = Nothing Then
            Return
        End If
        strFile = save.FileName
        save.FileName = ""

        Dim file As IO.StreamWriter
        file = IO.File.CreateText(strFile)

        ' Finally closes the file even if readInsApp throws.
        Try
            file.WriteLine(readInsApp(includeHiddenKeys))
            MsgBox("Экспорт в файл завершен.", MsgBoxStyle.Information, Me.Text)
        Finally
            file.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Example: three subkeys, one unnamed, with includeHiddenKeys False, give "Ключей: 3" followed
    ''' by two name lines.
    ''' </summary>
    Public Function readInsApp(ByVal includeHiddenKeys As Boolean) As Object
        Dim i As Integer
        Dim uninstallKeyPath
        Dim key As Microsoft.Win32.RegistryKey
        Dim keyPath
        Dim subKey As Microsoft.Win32.RegistryKey
        Dim displayName As String

        key = Microsoft.Win32.Registry.LocalMachine

        uninstallKeyPath = "SOFTWARE\Microsoft\Windows\CurrentVersion\Uninstall"
        key = key.OpenSubKey(uninstallKeyPath)

        Dim exportText As String
        Dim subKeyNames As String()

        subKeyNames = key.GetSubKeyNames()

        exportText = "Ключей: " & subKeyNames.Length.ToString & vbCrLf

        For i = 0 To subKeyNames.Length - 1
            keyPath = uninstallKeyPath + "\" + subKeyNames(i)
            subKey = Microsoft.Win32.Registry.LocalMachine
            subKey = subKey.OpenSubKey(keyPath)
            displayName = subKey.GetValue("DisplayName")
            subKey.Close()
            ' Hidden entries are labelled only when includeHiddenKeys is True; otherwise
            ' displayName stays empty and the entry is left out, though the count line still
            ' includes it.
            If displayName = Nothing And includeHiddenKeys Then
                displayName = "скрытый: " & subKeyNames(i)
            End If
            If displayName <> Nothing Then
                displayName = displayName & vbCrLf
            End If
            ' Appending Nothing adds no text.
            exportText = exportText & displayName
        Next

        key.Close()

        Return exportText
    End Function

End Class
