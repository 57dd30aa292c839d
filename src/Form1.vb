' A Windows Forms window shows facts about the running operating system, loads an advertising
' banner and its click target from the web, and hosts an embedded browser whose page language the
' user picks from a list. Each page that finishes loading in that browser is zoomed and has its
' header, footer and two ad frames hidden. Other buttons open a shell location, a web page, or
' write an executable kept in the program's resources to the temp folder and start it. The banner
' handlers share one setting: Form1_Load stores the click target there, and PictureBox2_Click
' reads it back.
Imports System.Net
Imports Microsoft.Win32
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try


            ' All reads sit in one Try, so the first failure skips every later step, including the
            ' banner download; if the registry key were absent, GetValue would return Nothing and
            ' the ToString call would throw.
            Label2.Text = My.Computer.Info.OSFullName
            Label5.Text = (Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "ReleaseId", "")).ToString

            Label7.Text = (Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "CurrentBuild", "")).ToString
            ' Appends the update revision to the build number, so CurrentBuild "19041" with UBR
            ' "1234" shows "19041.1234"; a missing UBR value falls back to the empty default and
            ' shows "19041.".
            Label7.Text = Label7.Text & "." & (Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows NT\CurrentVersion", "UBR", "")).ToString


            If Environment.Is64BitOperatingSystem() Then
                Label8.Text = "64 Bit"

            Else
                Label8.Text = "32 Bit"
            End If


            Dim wc As New Net.WebClient
            ' The image is decoded from the downloaded bytes in memory, so nothing is written to
            ' disk.
            PictureBox2.Image = Bitmap.FromStream(New IO.MemoryStream(wc.DownloadData("http://ads.example/160x600-banner.png")))


            Dim client As WebClient = New WebClient()

            ' The downloaded text is kept as the banner's click target, which PictureBox2_Click
            ' reads later.
            My.Settings.banner160x160 = client.DownloadString("http://ads.example/160x600.txt")


            ' This line is reached only when both downloads and the image decoding succeeded,
            ' because any exception jumps straight to the Catch.
            If PictureBox2.Image IsNot Nothing Then

                PictureBox2.Visible = True

            End If


        Catch ex As Exception
        End Try
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        Try


            WebBrowser1.ScrollBarsEnabled = False

            ' The zoom, like the hiding below, is applied again each time a document completes,
            ' because each navigation loads a fresh page.
            WebBrowser1.Document.Body.Style = "zoom:80%"

            Dim footer As HtmlElement = WebBrowser1.Document.GetElementById("footer")
            ' The browser becomes visible only after a page that has a "footer" element has
            ' loaded, so a page without one leaves the control hidden.
            If Not footer Is Nothing Then
                footer.Style = "Display:none"
                WebBrowser1.Visible = True

            End If

            Dim header As HtmlElement = WebBrowser1.Document.GetElementById("header")
            If Not header Is Nothing Then
                header.Style = "Display:none"

            End If

            ' Each element lookup is null-checked on its own, so a missing element skips only its
            ' own hiding step.
            Dim adFrame0 As HtmlElement = WebBrowser1.Document.GetElementById("aswift_0_expand")
            If Not adFrame0 Is Nothing Then
                adFrame0.Style = "Display:none"
            End If


            Dim adFrame2 As HtmlElement = WebBrowser1.Document.GetElementById("aswift_2_expand")
            If Not adFrame2 Is Nothing Then
                adFrame2.Style = "Display:none"

            End If


            WebBrowser1.IsWebBrowserContextMenuEnabled = False
            WebBrowser1.AllowWebBrowserDrop = False
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        System.Diagnostics.Process.Start("http://vendor.example/category/downloads/")
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click


        Dim target As String = My.Settings.banner160x160
        If target.StartsWith("http://", StringComparison.OrdinalIgnoreCase) OrElse target.StartsWith("https://", StringComparison.OrdinalIgnoreCase) Then
            System.Diagnostics.Process.Start(target)
        End If


    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The string opens a shell namespace location by its class identifier through Explorer
        ' rather than starting a program file.
        Process.Start("shell:::{ED7BA470-8E54-465E-825C-99712043E01C}")
    End Sub


    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            ' SelectedItem is an Object, so each test is a late-bound comparison with a string.
            ' The tests are separate Ifs, but the labels all differ, so at most one navigation
            ' runs per change; an item matching no label leaves the page as it is.
            If ComboBox1.SelectedItem = "English" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=en")
            End If


            If ComboBox1.SelectedItem = "Русский" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=ru-RU")
            End If


            If ComboBox1.SelectedItem = "العربية" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=ar-SA")
            End If


            If ComboBox1.SelectedItem = "Azərbaycan" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=az-Latn-AZ")
            End If


            If ComboBox1.SelectedItem = "Български" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=bg-BG")
            End If


            If ComboBox1.SelectedItem = "Português (Brasil)" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=pt-BR")
            End If


            If ComboBox1.SelectedItem = "简体中文" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=zh-CN")
            End If



            If ComboBox1.SelectedItem = "繁體中文" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=zh-TW")
            End If


            If ComboBox1.SelectedItem = "Čeština" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=cs-CZ")
            End If


            If ComboBox1.SelectedItem = "Deutsch" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=de-DE")
            End If



            If ComboBox1.SelectedItem = "Français" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=fr-FR")
            End If


            If ComboBox1.SelectedItem = "Suomi" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=fi-FI")
            End If


            If ComboBox1.SelectedItem = "Magyar" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=hu-HU")
            End If

            If ComboBox1.SelectedItem = "日本語" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=ja-JP")
            End If

            If ComboBox1.SelectedItem = "한국어" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=ko-KR")
            End If

            ' An empty item navigates with an empty lang parameter and leaves the language choice
            ' to the page.
            If ComboBox1.SelectedItem = "" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=")
            End If


            If ComboBox1.SelectedItem = "Indonesia" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=id-ID")
            End If


            If ComboBox1.SelectedItem = "Italiano" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=it-IT")
            End If


            If ComboBox1.SelectedItem = "Norsk" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=nb-NO")
            End If


            If ComboBox1.SelectedItem = "Nederlands" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=nl-NL")
            End If


            If ComboBox1.SelectedItem = "Polski" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=pl-PL")
            End If

            If ComboBox1.SelectedItem = "Português (Portugal)" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=pt-PT")
            End If

            If ComboBox1.SelectedItem = "Español" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=es-ES")
            End If


            If ComboBox1.SelectedItem = "Türk" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=tr-TR")
            End If


            If ComboBox1.SelectedItem = "Українська" Then

                WebBrowser1.Navigate("https://tb.rg-adguard.net/public.php?lang=uk-UA")
            End If


        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' GetTempPath already ends with a separator, so the built path holds a doubled
            ' backslash, which Windows path parsing accepts.
            Dim path As String = IO.Path.GetTempPath + "\rufus-3.8.exe"
            ' FileMode.Create replaces a copy left by an earlier click, unless that copy still runs
            ' and holds the file: then the copy is started again. The Using block closes the
            ' file before Process.Start, so the launched process can open it.
            Try
                Using stream As New IO.FileStream(path, IO.FileMode.Create)
                    stream.Write(My.Resources.rufus_3_8, 0, My.Resources.rufus_3_8.Length)
                End Using
            Catch ex As IO.IOException When IO.File.Exists(path)
            End Try
            ' The file is started whether it was just written or an existing copy was kept; the
            ' outer Catch swallows any failure to start it, so the click then has no visible
            ' effect.
            Process.Start(path)


        Catch
        End Try
    End Sub
End Class
