' Stand-in for the AutoUpdater.NET library, written for this project from the program's own callers.
' It is not the real library: it only reads the appcast, compares versions and offers the download.

Imports System.Net
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Threading.Tasks
Imports System.Xml

Namespace AutoUpdaterDotNET

    Public Class AutoUpdater

        Private Const FetchTimeoutMs As Integer = 10000

        ''' <summary>
        ''' Reads the appcast at appCast (&lt;item&gt;&lt;version&gt;…&lt;/version&gt;&lt;url&gt;…&lt;/url&gt;&lt;/item&gt;) and,
        ''' when it lists a newer version than the running program, offers to open its download address.
        ''' "No update" and failures are only shown when reportErrors is True.
        ''' </summary>
        <MethodImpl(MethodImplOptions.NoInlining)>
        Public Shared Sub Start(appCast As String, Optional reportErrors As Boolean = False)
            Dim app = If(Assembly.GetEntryAssembly(), Assembly.GetCallingAssembly()).GetName()
            Dim remoteVersion As Version = Nothing, downloadUrl As Uri = Nothing
            Try
                ReadAppCast(Fetch(appCast), remoteVersion, downloadUrl)
            Catch ex As Exception
                If reportErrors Then
                    MessageBox.Show("Could not check for updates at " & appCast & ":" & Environment.NewLine & ex.Message,
                                    "Update check failed", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
                Return
            End Try

            If remoteVersion > app.Version Then
                Dim question = String.Format("Version {0} of {1} is available; you have version {2}.{3}{3}Open the download page ({4}) now?",
                                             remoteVersion, app.Name, app.Version, Environment.NewLine, downloadUrl)
                If MessageBox.Show(question, "Update available", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = DialogResult.Yes Then
                    Try
                        OpenAddress(downloadUrl.AbsoluteUri)
                    Catch ex As Exception
                        MessageBox.Show("Could not open " & downloadUrl.AbsoluteUri & ":" & Environment.NewLine & ex.Message,
                                        "Update", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End Try
                End If
            ElseIf reportErrors Then
                MessageBox.Show(String.Format("You have the latest version of {0} ({1}); there is no newer one.", app.Name, app.Version),
                                "No update available", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Sub

        Private Shared Sub OpenAddress(address As String)
            Try
                Process.Start(address)
            Catch ex As ComponentModel.Win32Exception When Environment.OSVersion.Platform = PlatformID.Unix
                ' Mono does not pass an address on to the desktop's opener itself, so ask xdg-open.
                Process.Start("xdg-open", """" & address & """")
            End Try
        End Sub

        ' Downloads the appcast on a worker thread so that an address that never answers
        ' (or a name lookup that hangs) holds the caller for at most FetchTimeoutMs.
        Private Shared Function Fetch(address As String) As String
            Dim uri As New Uri(address)
            Dim download = Task.Run(Function()
                                        Using client As New WebClient()
                                            Return client.DownloadString(uri)
                                        End Using
                                    End Function)
            Try
                If Not download.Wait(FetchTimeoutMs) Then Throw New TimeoutException("No answer within " & FetchTimeoutMs \ 1000 & " seconds.")
            Catch ex As AggregateException
                Throw ex.InnerException
            End Try
            Return download.Result
        End Function

        Private Shared Sub ReadAppCast(xml As String, ByRef version As Version, ByRef url As Uri)
            Dim doc As New XmlDocument()
            doc.LoadXml(xml)
            Dim item = doc.SelectSingleNode("//item")
            Dim versionText = item?.SelectSingleNode("version")?.InnerText
            Dim urlText = item?.SelectSingleNode("url")?.InnerText
            If versionText Is Nothing OrElse Not System.Version.TryParse(versionText.Trim(), version) Then
                Throw New FormatException("The appcast has no readable <item><version>.")
            End If
            If urlText Is Nothing OrElse Not Uri.TryCreate(urlText.Trim(), UriKind.Absolute, url) Then
                Throw New FormatException("The appcast has no <item><url>.")
            End If
        End Sub

    End Class

End Namespace
