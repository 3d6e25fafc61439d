Imports MetroSuite

Public Class Form1
    Inherits MetroSuite.MetroForm

    Public WithEvents client As New System.Net.WebClient
    Public publickey = My.Resources.PublicKey
    ''' <summary>
    ''' Holds the negated cursor position inside the form at the moment the button went down, so
    ''' adding it to the screen cursor position gives the new form origin.
    ''' </summary>
    Private mouseOffset As Point  'Declare this at the class level
    Private Declare Function ReleaseCapture Lib "user32" Alias "ReleaseCapture" () As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As Object) As Integer
    Private Const HTCAPTION As Short = 2
    Private Const WM_NCLBUTTONDOWN As Short = &HA1S
    Private Const WM_SYSCOMMAND As Short = &H112S

    Private Sub Me_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        ' A press at client point (30, 10) stores (-30, -10); a later cursor at screen (500, 300)
        ' then moves the form to (470, 290), keeping the grab point under the cursor.
        mouseOffset = New Point(-e.X, -e.Y)
    End Sub

    Private Sub Me_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Dim mousePos As Point = Control.MousePosition
            mousePos.Offset(mouseOffset.X, mouseOffset.Y)
            Location = mousePos
        End If
    End Sub
    Private Sub txt_title_MouseDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.MouseEventArgs) Handles txt_title.MouseDown

        ' Releasing capture and then posting WM_NCLBUTTONDOWN with HTCAPTION makes Windows treat
        ' the press on the title label as a press on a caption bar, so the system itself drags the
        ' window.
        ReleaseCapture()
        SendMessage(Me.Handle.ToInt32, WM_NCLBUTTONDOWN, HTCAPTION, 0)

    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Init Texts
        txt_title.Text = My.Resources.Programmname
        Me.Text = My.Resources.Programmname
        lbl_s1_caption.Text = "Dieser Assistent wird sie durch die Installation von " & My.Resources.Programmname & " führen." & vbNewLine & "Bitte schließen sie zur Sicherheit alle aktuell nicht benötigten Programme"
        lbl_s4_caption.Text = My.Resources.Programmname & " wurde erfolgreich installiert." & vbNewLine & "Wir wünschen Ihnen viel Spaß mit dem Programm!"
        'Hacky Fix um Text auf allen Tabs zu sehen
        MetroTabControl1.DoAnimation = False
        ' Each page is selected once with animation off so that all of them get shown before the
        ' wizard starts on page one.
        MetroTabControl1.SelectedTab = TabPage2
        MetroTabControl1.SelectedTab = TabPage3
        MetroTabControl1.SelectedTab = TabPage4
        ' This must be set before the final selection, because the SelectedIndexChanged handler
        ' forces the control back to whatever page this field holds.
        acttabcontrol = TabPage1
        MetroTabControl1.SelectedTab = TabPage1
        'Set default foldername
        txt_s2_folder.Text = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\" & My.Resources.Programmname
    End Sub

    Private Sub cmd_s2_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s2_weiter.Click
        ' The folder is created if missing before the worker starts, because the downloads write
        ' straight into it.
        changeTab(TabPage3)
        If (Not My.Computer.FileSystem.DirectoryExists(txt_s2_folder.Text)) Then
            My.Computer.FileSystem.CreateDirectory(txt_s2_folder.Text)
        End If

        bgw_install.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' The page the wizard is meant to show; only changeTab moves it forward or back.
    ''' </summary>
    Dim acttabcontrol As TabPage

    ''' <summary>
    ''' Animation is switched on just for this selection and off again, so that the snap-backs in
    ''' SelectedIndexChanged happen without animation.
    ''' </summary>
    Public Sub changeTab(tp As TabPage)
        MetroTabControl1.DoAnimation = True
        acttabcontrol = tp
        MetroTabControl1.SelectedTab = tp
        MetroTabControl1.DoAnimation = False
    End Sub
    Private Sub cmd_s1_weiter_Click(sender As Object, e As EventArgs) Handles cmd_s1_weiter.Click
        changeTab(TabPage2)
    End Sub

    Private Sub MetroTabControl1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles MetroTabControl1.SelectedIndexChanged
        ' Any tab change not made through changeTab, such as a click on a tab header, is undone
        ' here.
        MetroTabControl1.SelectedTab = acttabcontrol
    End Sub

    Private Sub cmd_s2_zuruck_Click(sender As Object, e As EventArgs) Handles cmd_s2_zuruck.Click
        changeTab(TabPage1)
    End Sub

    Private Sub MetroLinkLabel1_Click(sender As Object, e As EventArgs) Handles MetroLinkLabel1.Click
        Process.Start("https://www.example-software.example")
    End Sub

    Private Sub MetroLinkLabel2_Click(sender As Object, e As EventArgs) Handles MetroLinkLabel2.Click
        Process.Start("https://www.example-software.example")
    End Sub

#Region "Signaturverifizierung"
    ''' <summary>
    '''     Verifiziert die Datei gegen die Signatur, die als Base64-String übergeben wird.
    ''' </summary>
    ''' <param name="file">Datei, die verifiziert werden soll.</param>
    ''' <param name="signature">Base64-String, der die Signatur des Programmes enthält.</param>
    Public Function checkSignature(file As String, signature As String) As Boolean
        ' Reads the whole file into memory and checks it with the byte overload below.
        Return checkSignature(My.Computer.FileSystem.ReadAllBytes(file), signature)
    End Function
    Public Function checkSignature(btData As Byte(), signature As String) As Boolean
        ' Verifies with the RSA public key kept in the resources and a SHA-1 hash; a signature
        ' that is not valid Base64 or a key that cannot be parsed throws, and the Catch turns that
        ' into False.
        Dim rsa As New Security.Cryptography.RSACryptoServiceProvider()
        Try
            Dim sig As Byte() = System.Convert.FromBase64String(signature)
            rsa.FromXmlString(publickey)

            Return rsa.VerifyData(btData, GetType(Security.Cryptography.SHA1CryptoServiceProvider), sig)
        Catch
            'Invalid Signature
            Return False
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Relative file names from the downloaded list, in list order; entry 0 is also the file that
    ''' the shortcuts and the finish button start.
    ''' </summary>
    Dim filelist As List(Of String) = New List(Of String)()
    ''' <summary>
    ''' Position in filelist of the download in progress; it advances only after a file has been
    ''' downloaded and, if required, verified.
    ''' </summary>
    Dim index As Integer = 0
    Private Sub bgw_install_DoWork(sender As Object, e As ComponentModel.DoWorkEventArgs) Handles bgw_install.DoWork
        ' Progress codes below are not percentages: -1 means loading the list, -2 adds one entry,
        ' -3 starts the downloads and -99 reports a signature failure. ReportProgress hands each
        ' code to the UI thread in order, so -3 is handled after every -2.
        bgw_install.ReportProgress(-1)
        ' The first three characters of the downloaded list are dropped before use. This download
        ' sits outside the Try, so a failure here reaches RunWorkerCompleted as e.Error.
        Dim downloadedstring As String = client.DownloadString(My.Resources.ParentURL & "filelist.txt").Substring(3)

        Try
            ' The Left position of the switch means verification is on; the list is checked in the
            ' bytes produced by TextStringToByteArray.
            If (sw_s2_signatur.Status = MetroSwitch.CurrentStatus.Left) Then
                If (Not checkSignature(TextStringToByteArray(downloadedstring), client.DownloadString(My.Resources.ParentURL & "filelist.txt.sig").Substring(3))) Then
                    bgw_install.ReportProgress(-99, "Signierung nicht erfolgreich überprüft")
                    Exit Sub
                End If
            End If
        Catch ex As Exception
            ' With verification off, an exception from the check is ignored and the list is still
            ' used.
            If (sw_s2_signatur.Status = MetroSwitch.CurrentStatus.Left) Then
                bgw_install.ReportProgress(-99, ex.Message)
                Exit Sub
            End If
        End Try

        Dim lines() As String = downloadedstring.Split(vbCrLf)
        For Each line As String In lines
            ' Blank lines are skipped; each entry is trimmed again in the UI handler.
            If (line.Trim() <> "") Then bgw_install.ReportProgress(-2, line)
        Next
        bgw_install.ReportProgress(-3)

    End Sub
    Private Function IsInsideFolder(folder As String, name As String) As Boolean
        Try
            ' Trailing separators are removed from the base so that the comparison below appends
            ' exactly one. Without that separator, a base of C:\App would also match C:\App2\x.
            Dim basePath As String = System.IO.Path.GetFullPath(folder).TrimEnd(System.IO.Path.DirectorySeparatorChar, System.IO.Path.AltDirectorySeparatorChar)
            Dim fullPath As String = System.IO.Path.GetFullPath(folder & "\" & name)
            ' With folder C:\App, the entry bin\a.dll resolves to C:\App\bin\a.dll and passes,
            ' while ..\x.exe resolves to C:\x.exe and fails; a path that cannot be resolved also
            ' fails.
            Return fullPath.Equals(basePath, StringComparison.OrdinalIgnoreCase) OrElse fullPath.StartsWith(basePath & System.IO.Path.DirectorySeparatorChar, StringComparison.OrdinalIgnoreCase)
        Catch
            Return False
        End Try
    End Function
    REM Convert String to byte array
    Function TextStringToByteArray(ByRef str As String) As Byte()
        ' Encodes with the system default ANSI code page, so the signed bytes must have been
        ' produced with the same encoding.
        Return System.Text.Encoding.Default.GetBytes(str)
    End Function
    Private Sub bgw_install_ProgressChanged(sender As Object, e As ComponentModel.ProgressChangedEventArgs) Handles bgw_install.ProgressChanged
        If (e.ProgressPercentage = -1) Then
            lbl_s3_progress.Text = "Lade Dateiliste..."
        ElseIf (e.ProgressPercentage = -99) Then
            ' End closes the whole process at once, so nothing after this message runs.
            MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Die Verifizierung der Dateiliste ist fehlgeschlagen. Dies könnte auf eine Man in the Middle-Attacke hindeuten. Wenn sie die Installation trotzdem fortsetzen möchten, aktivieren sie auf eigene Gefahr die Option, die Signierung nicht zu überprüfen." & vbNewLine & vbNewLine & "Mehr Informationen:" & vbNewLine & e.UserState, MsgBoxStyle.Critical)
            End
        ElseIf (e.ProgressPercentage = -2) Then
            Dim entry As String = e.UserState.ToString().Trim()
            ' Every list entry must resolve inside the install folder; otherwise the process ends
            ' before any file is added or downloaded.
            If (Not IsInsideFolder(txt_s2_folder.Text, entry)) Then
                MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Die Dateiliste enthält einen ungültigen Dateinamen außerhalb des Installationsverzeichnisses:" & vbNewLine & entry, MsgBoxStyle.Critical)
                End
            End If
            filelist.Add(entry)
        ElseIf (e.ProgressPercentage = -3) Then
            ' Each file gets 100 steps of the bar. With three files the maximum is 300, and file
            ' index 1 at 40 percent shows 140.
            pb_s3_progress.Maximum = filelist.Count * 100    'Umrechnung
            ' Only the first file is started here; each later one is started from
            ' DownloadFileCompleted, so files download one at a time.
            client.DownloadFileAsync(New Uri(My.Resources.ParentURL & "/" & filelist.Item(index)), txt_s2_folder.Text & "\" & filelist.Item(index))
        End If
    End Sub

    Private Sub bgw_install_RunWorkerCompleted(sender As Object, e As ComponentModel.RunWorkerCompletedEventArgs) Handles bgw_install.RunWorkerCompleted
        If (e.Error IsNot Nothing) Then
            ' Reached when the list download in DoWork throws outside its Try.
            MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Die Dateiliste konnte nicht geladen werden." & vbNewLine & vbNewLine & "Mehr Informationen:" & vbNewLine & e.Error.Message, MsgBoxStyle.Critical)
            End
        End If
    End Sub

    Private Sub client_DownloadProgressChanged(sender As Object, e As Net.DownloadProgressChangedEventArgs) Handles client.DownloadProgressChanged
        ' Uses the same 100-steps-per-file scale as the maximum set for code -3.
        pb_s3_progress.Value = index * 100 + e.ProgressPercentage
        lbl_s3_progress.Text = "Datei " & index + 1 & " von " & filelist.Count & ": " & filelist.Item(index)
    End Sub

    Private Sub client_DownloadFileCompleted(sender As Object, e As System.ComponentModel.AsyncCompletedEventArgs) Handles client.DownloadFileCompleted
        If (e.Error IsNot Nothing) Then
            MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Der Download von " & filelist.Item(index) & " ist fehlgeschlagen." & vbNewLine & vbNewLine & "Mehr Informationen:" & vbNewLine & e.Error.Message, MsgBoxStyle.Critical)
            End
        End If

        Try
            If (sw_s2_signatur.Status = MetroSwitch.CurrentStatus.Left) Then
                ' The signature file is fetched synchronously on the UI thread, and its first
                ' three characters are dropped just as for the list.
                If (Not checkSignature(txt_s2_folder.Text & "\" & filelist.Item(index), client.DownloadString(My.Resources.ParentURL & "/" & filelist.Item(index) & ".sig").Substring(3))) Then
                    MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Die Verifizierung von " & filelist.Item(index) & " fehlgeschlagen. Dies könnte auf eine Man in the Middle-Attacke hindeuten. Wenn sie die Installation trotzdem fortsetzen möchten, aktivieren sie auf eigene Gefahr die Option, die Signierung nicht zu überprüfen." & vbNewLine & vbNewLine & "Mehr Informationen:" & vbNewLine & "Signierung nicht erfolgreich überprüft", MsgBoxStyle.Critical)
                    End
                End If
            End If
        Catch ex As Exception
            ' Unlike the list check, any exception during this block ends the process.
            MsgBox("Installation fehlgeschlagen." & vbNewLine & vbNewLine & "Die Verifizierung von " & filelist.Item(index) & " ist fehlgeschlagen. Dies könnte auf eine Man in the Middle-Attacke hindeuten. Wenn sie die Installation trotzdem fortsetzen möchten, aktivieren sie auf eigene Gefahr die Option, die Signierung nicht zu überprüfen." & vbNewLine & vbNewLine & "Mehr Informationen:" & vbNewLine & ex.Message, MsgBoxStyle.Critical)
            End
        End Try

        ' The index advances only after the checks pass, so at this point it counts the files
        ' already completed.
        index += 1
        'Startdatei setzen
        Dim startdatei = txt_s2_folder.Text & "\" & filelist.Item(0)

        ' When every file is done, the optional desktop and start menu shortcuts point to entry 0
        ' with the install folder as working directory; the return value of CreateShortcut is not
        ' checked.
        If (filelist.Count = index) Then
            'Done
            'Check if desktop and create
            If (sw_s2_desktop.Status = MetroSwitch.CurrentStatus.Left) Then
                Dim pathToShortcut As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\" & My.Resources.Programmname & ".lnk"
                CreateShortcut(pathToShortcut, startdatei, "", "", txt_s2_folder.Text)
            End If

            If (sw_s2_start.Status = MetroSwitch.CurrentStatus.Left) Then
                ' Builds the per-user Start Menu folder under roaming application data, with a
                ' subfolder named after the program.
                Dim startmenu As String = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\Microsoft\Windows\Start Menu\" & My.Resources.Programmname
                My.Computer.FileSystem.CreateDirectory(startmenu)
                CreateShortcut(startmenu & "\" & My.Resources.Programmname & ".lnk", startdatei, "", "", txt_s2_folder.Text)
            End If
            changeTab(TabPage4)
        Else
            ' Chains the next download, which raises this handler again when it ends.
            client.DownloadFileAsync(New Uri(My.Resources.ParentURL & "/" & filelist.Item(index)), txt_s2_folder.Text & "\" & filelist.Item(index))
        End If

    End Sub

    Public Function CreateShortcut(sLinkFile As String, sTargetFile As String, Optional sArguments As String = "", Optional sDescription As String = "", Optional sWorkingDir As String = "") As Boolean
        Try
            ' Uses the Windows Script Host COM shell to write the .lnk file; nothing is written to
            ' disk before Save.
            Dim wshShell As New IWshRuntimeLibrary.IWshShell_ClassClass()
            Dim shortcut As IWshRuntimeLibrary.IWshShortcut = DirectCast(wshShell.CreateShortcut(sLinkFile), IWshRuntimeLibrary.IWshShortcut)
            shortcut.TargetPath = sTargetFile
            shortcut.Arguments = sArguments
            shortcut.Description = sDescription
            shortcut.WorkingDirectory = sWorkingDir

            shortcut.Save()
            Return True
        Catch ex As Exception
            ' On any failure, a link file that is partly or already written at that path is
            ' deleted, and the function returns False.
            If System.IO.File.Exists(sLinkFile) Then
                Kill(sLinkFile)
            End If
            Return False
        End Try
    End Function


    Private Sub cmd_s4_fin_Click(sender As Object, e As EventArgs) Handles cmd_s4_fin.Click
        If (sw_s4_start.Status = MetroSwitch.CurrentStatus.Left) Then
            ' Starts entry 0 of the list from the install folder, the same file the shortcuts
            ' point to, and then ends the process.
            Process.Start(txt_s2_folder.Text & "\" & filelist.Item(0))
        End If
        End
    End Sub

    Private Sub cmd_s2_folder_Click(sender As Object, e As EventArgs) Handles cmd_s2_folder.Click
        Dim b As New FolderBrowserDialog()
        With b
            ' The dialog opens on the current folder, and the text box changes only when the user
            ' confirms with OK.
            .SelectedPath = txt_s2_folder.Text
            .Description = "Installationsverzeichnis auswählen"
            .ShowNewFolderButton = True
            If .ShowDialog() = DialogResult.OK Then
                txt_s2_folder.Text = b.SelectedPath
            End If
        End With
    End Sub
End Class
