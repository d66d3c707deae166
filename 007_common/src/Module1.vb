Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Runtime.CompilerServices
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Xml
Imports System.Runtime.Serialization
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Web


''' <summary>
''' Shared helpers for a set of cooperating desktop programs: finding or starting a sibling program
''' and handing it a string through WM_COPYDATA, moving objects to and from XML with
''' DataContractSerializer (in memory, on disk and over HTTP), and small text, file and process
''' utilities. TransferTo ties the window pieces together: it looks a window up by title or process
''' name, starts the program if none is found, polls until its window appears, then calls
''' SendStringViaCopyData. UniversalServerRequest serializes its request body the same way
''' UniversalGetXMLFromObject does, and picks the reply type from a fixed set of strings; SendStats
''' builds on it in the background. Random1 is the only mutable module field and is used by
''' GenerateText; SERVER_URL is read from the environment once, when the module is initialized. Many
''' helpers catch their own exceptions, log them when given a MainLog and return a default value,
''' while RunExternalExe reports failures by throwing.
''' </summary>
Public Module Module1
    ''' <summary>
    ''' Win32 message id for WM_COPYDATA, which carries a block of bytes from one process's window
    ''' to another. SendStringViaCopyData passes it to SendMessage.
    ''' </summary>
    Public Const WM_COPYDATA As Integer = &H4A

    ''' <summary>
    ''' Win32 EnumWindows visits every top-level window and calls the callback once per window until
    ''' the callback returns False.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)>
    Private Function EnumWindows(lpEnumFunc As EnumWindowsProc, lParam As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' The three-argument Win32 form, used by FindWindowByTitle. It is distinct by signature from
    ''' the private one-argument helper at the end of the module. CharSet.Auto selects the Unicode
    ''' entry point on NT-family Windows, so StringBuilder receives UTF-16 text.
    ''' </summary>
    <DllImport("user32.dll", CharSet:=CharSet.Auto, SetLastError:=True)>
    Private Function GetWindowText(hWnd As IntPtr, lpString As StringBuilder, nMaxCount As Integer) As Integer
    End Function

    ''' <summary>
    ''' Win32 SendMessage blocks until the receiving window has handled the message. That is why the
    ''' unmanaged buffers built for WM_COPYDATA can be freed as soon as it returns.
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)>
    Private Function SendMessage(hWnd As IntPtr, Msg As Integer, wParam As IntPtr, lParam As IntPtr) As Integer
    End Function
    ''' <summary>
    ''' Callback shape for EnumWindows: return True to keep enumerating, False to stop.
    ''' </summary>
    Private Delegate Function EnumWindowsProc(hWnd As IntPtr, lParam As IntPtr) As Boolean

    ''' <summary>
    ''' One generator shared by every GenerateText call, so successive calls continue a single
    ''' sequence instead of each seeding a new Random.
    ''' </summary>
    Friend Random1 As New Random

    ''' <summary>
    ''' Returns the first top-level window whose text equals the given title exactly, or IntPtr.Zero
    ''' if none matches. The lambda captures foundHandle and returns False on a match, which ends
    ''' the enumeration early. The delegate only has to stay alive for the duration of this
    ''' synchronous call.
    ''' </summary>
    Public Function FindWindowByTitle(title As String) As IntPtr
        Dim foundHandle As IntPtr = IntPtr.Zero
        EnumWindows(Function(hWnd, lParam)
                        ' A 256-character buffer holds at most 255 characters plus the terminator.
                        ' A window whose title is longer is read truncated and so can never equal
                        ' a longer search title.
                        Dim windowTitle As New StringBuilder(256)
                        GetWindowText(hWnd, windowTitle, windowTitle.Capacity)

                        If windowTitle.ToString() = title Then
                            foundHandle = hWnd
                            Return False ' Found it, stop enumerating
                        End If
                        Return True ' Continue enumerating
                    End Function, IntPtr.Zero)
        Return foundHandle
    End Function


    <StructLayout(LayoutKind.Sequential)>
    Public Structure COPYDATASTRUCT
        Public dwData As IntPtr
        Public cbData As Integer
        Public lpData As IntPtr
    End Structure

    ''' <summary>
    ''' Sends s to hWnd as a null-terminated byte string through WM_COPYDATA, naming Me_Handle as
    ''' the sender in wParam. Both the data bytes and the COPYDATASTRUCT must live in unmanaged
    ''' memory, because the message carries a pointer to the structure. The receiver must copy the
    ''' bytes while it handles the message, since both blocks are freed right after SendMessage
    ''' returns. True is returned whenever the call completes; the value SendMessage returns is not
    ''' examined.
    ''' </summary>
    Public Function SendStringViaCopyData(Me_Handle As Long, hWnd As IntPtr, s As String) As Boolean
        ' The appended vbNullChar lets the receiver read the block as a C string. Encoding.Default
        ' is the system ANSI code page on .NET Framework, so an 8-character ASCII path becomes 9
        ' bytes, and that count goes into cbData.
        Dim dataBytes As Byte() = Encoding.Default.GetBytes(s & vbNullChar)
        Dim cds As New COPYDATASTRUCT()
        cds.cbData = dataBytes.Length
        ' The outer Finally releases this buffer even when copying or sending throws.
        cds.lpData = Marshal.AllocHGlobal(dataBytes.Length)

        Try
            Marshal.Copy(dataBytes, 0, cds.lpData, dataBytes.Length)
            cds.dwData = IntPtr.Zero

            ' Marshal.SizeOf gives the unmanaged size of the sequential layout, which differs
            ' between 32- and 64-bit processes because two of the fields are pointer-sized.
            Dim cdsSize As Integer = Marshal.SizeOf(GetType(COPYDATASTRUCT))
            Dim cdsPtr As IntPtr = Marshal.AllocHGlobal(cdsSize)

            Try
                ' False for fDeleteOld: cdsPtr is freshly allocated, so there is no old content to
                ' release.
                Marshal.StructureToPtr(cds, cdsPtr, False)
                SendMessage(hWnd, WM_COPYDATA, Me_Handle, cdsPtr)
                Return True
            Finally
                Marshal.FreeHGlobal(cdsPtr)
            End Try
        Finally
            Marshal.FreeHGlobal(cds.lpData)
        End Try
    End Function

    ''' <summary>
    ''' Returns the extractor executable's path in the startup folder, or a fixed development path
    ''' when DebugMode is True. The body only concatenates strings, so the Catch is not expected to
    ''' run.
    ''' </summary>
    Public Function GetExtractorLaunchPath(Application_StartupPath As String, DebugMode As Boolean) As String
        Try
            Dim tRes As String = Application_StartupPath & "\ZalveNo Email Extractor.exe"
            If DebugMode = True Then
                tRes = "D:\Dropbox\VB.NET\ZalveNo7\[Extractor]\bin\x86\Debug\ZalveNo Email Extractor.exe"
            End If
            Return tRes
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Same pattern as GetExtractorLaunchPath, for the verifier executable. TransferTo calls it
    ''' with DebugMode False.
    ''' </summary>
    Public Function GetVerifierLaunchPath(Application_StartupPath As String, DebugMode As Boolean) As String
        Try
            Dim tRes As String = Application_StartupPath & "\ZalveNo Email Verifier.exe"
            If DebugMode = True Then
                tRes = "D:\Dropbox\VB.NET\ZalveNo7\Verifier\bin\x86\Debug\ZalveNo Email Verifier.exe"
            End If
            Return tRes
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Same pattern, for the sender executable. TransferTo chooses it when the app name contains
    ''' "sender".
    ''' </summary>
    Public Function GetSenderLauncherPath(Application_StartupPath As String, DebugMode As Boolean) As String
        Try
            Dim tRes As String = Application_StartupPath & "\ZalveNo Email Sender.exe"
            If DebugMode = True Then
                tRes = "D:\Dropbox\VB.NET\ZalveNo7\[Mailer]\bin\x86\Debug\ZalveNo Email Sender.exe"
            End If
            Return tRes
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Builds a one-line description from the OSInfo members. Any exception while reading them
    ''' yields "Unknown" instead.
    ''' </summary>
    Public Function GetWinVer() As String
        Try
            Return "Name: " & OSInfo.GetName & "; Platform: " & OSInfo.GetPlatform & "; Version: " & OSInfo.GetVersion & "; Bits: " & OSInfo.Bits
        Catch
            Return "Unknown"
        End Try
    End Function

    ''' <summary>
    ''' Adds an Allow FullControl entry for the Everyone (World) SID to the directory.
    ''' ContainerInherit and ObjectInherit make the entry apply to subfolders and files, and
    ''' NoPropagateInherit limits it to immediate children only. Returns True on success; on any
    ''' exception the function falls through and returns the Boolean default, False.
    ''' </summary>
    Public Function GrantAccess(fullPath As String) As Boolean
        Try
            Dim dInfo As New DirectoryInfo(fullPath)
            Dim dSecurity As DirectorySecurity = dInfo.GetAccessControl()
            dSecurity.AddAccessRule(New FileSystemAccessRule(New SecurityIdentifier(WellKnownSidType.WorldSid, Nothing), FileSystemRights.FullControl, InheritanceFlags.ContainerInherit Or InheritanceFlags.ObjectInherit, PropagationFlags.NoPropagateInherit, AccessControlType.Allow))
            dInfo.SetAccessControl(dSecurity)
            Return True
        Catch ex As Exception
        End Try
    End Function

    Public Function GetGUID() As String
        Return Guid.NewGuid.ToString
    End Function

    Public Function GetAppDataPath() As String
        Try
            Dim tProjectName As String = "ZalveNo7"
            ' Joins the machine-wide application data folder (shared by all users) with a fixed
            ' project folder name. Nothing here creates the folder.
            Return Environment.GetFolderPath(System.Environment.SpecialFolder.CommonApplicationData) & "\" & tProjectName
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Formats a byte count using decimal units (1000, not 1024). The Double quotient is assigned
    ''' back to the Long, which rounds it to a whole number with banker's rounding. So 1500 prints
    ''' as "2 Kb", 2500 as "2 Kb", and 999,999 rounds up to "1000 Kb" rather than moving to Mb.
    ''' Values below 1000, including negatives, print as "B".
    ''' </summary>
    Public Function FormatFileSize(TheSize As Long) As String
        Dim prefix As String
        If TheSize < 1000 Then
            prefix = "B"
        Else
            If TheSize < 1000000000 Then
                If TheSize < 1000000 Then
                    prefix = "Kb"
                    TheSize = TheSize / 1000
                Else
                    prefix = "Mb"
                    TheSize = TheSize / 1000000
                End If
            Else
                prefix = "Gb"
                TheSize = TheSize / 1000000000
            End If
        End If
        Return TheSize & " " & prefix
    End Function


    ''' <summary>
    ''' Treats text as HTML when it contains any of four markers, matched case-insensitively. An
    ''' empty string is rejected up front. "&lt;body&gt;" matches only with no attributes, so a page
    ''' with "&lt;body class=x&gt;" and none of the other markers returns False.
    ''' </summary>
    Public Function IsHtml(sText As String) As Boolean
        If sText = "" Then Return False
        If InStr(sText, "</html>", CompareMethod.Text) <> 0 OrElse
            InStr(sText, "<body>", CompareMethod.Text) <> 0 OrElse
            InStr(sText, "</a>", CompareMethod.Text) <> 0 OrElse
            InStr(sText, "<head>", CompareMethod.Text) <> 0 Then
            Return True
        Else
            Return False
        End If
    End Function


    ''' <summary>
    ''' Replaces obj with an instance deserialized from sXML. The serializer is chosen from obj's
    ''' runtime type, so the caller must pass a non-null instance of the expected type. On any
    ''' failure obj keeps its old value and the exception is logged when Log is given.
    ''' </summary>
    Public Sub UniversalGetObjectFromXML(sXML As String, ByRef obj As Object, Log As MainLog)
        Try
            Dim XW As New XmlDictionaryReaderQuotas
            ' The reader quotas are raised to about two billion so that large documents are not
            ' rejected by the default limits.
            XW.MaxArrayLength = 2000000000
            XW.MaxStringContentLength = 2000000000
            XW.MaxDepth = 2000000000
            XW.MaxBytesPerRead = 2000000000
            XW.MaxNameTableCharCount = 2000000000

            Using stream As New MemoryStream(Encoding.UTF8.GetBytes(sXML))
                Dim rdr As XmlDictionaryReader = XmlDictionaryReader.CreateTextReader(stream, XW)
                Dim obj1 As New DataContractSerializer(obj.GetType)
                ' verifyObjectName True makes ReadObject fail unless the root element matches the
                ' data contract name of obj's type.
                obj = obj1.ReadObject(rdr, True)

                rdr.Close()
                rdr.Dispose()
                obj1 = Nothing
                rdr = Nothing
            End Using

        Catch ex As Exception
            If Log IsNot Nothing Then Log.Write(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Serializes obj, using its runtime type, into an XML string. Closing the XmlTextWriter in the
    ''' Finally flushes every pending element before the writer's text is read. On an exception the
    ''' error is logged and the function returns Nothing.
    ''' </summary>
    Public Function UniversalGetXMLFromObject(ByRef obj As Object, log As MainLog) As String
        Try
            Dim sWriter As TextWriter = New Utf8StringWriter
            Dim xtw As XmlTextWriter = Nothing
            Try
                xtw = New XmlTextWriter(sWriter)
                Dim obj1 As New DataContractSerializer(obj.GetType)
                obj1.WriteObject(xtw, obj)
            Finally


                If xtw IsNot Nothing Then
                    xtw.Flush()
                    xtw.Close()
                End If

            End Try

            xtw.Dispose()
            xtw = Nothing

            ' The text is only complete after the XmlTextWriter above has been flushed and closed.
            Dim sRes = sWriter.ToString
            sWriter.Dispose()
            sWriter = Nothing
            Return sRes
        Catch ex As Exception
            If log IsNot Nothing Then log.Write(ex)
        End Try
    End Function


    ''' <summary>
    ''' File-based counterpart of UniversalGetObjectFromXML, with the same quotas and the same rule
    ''' that obj's runtime type selects the contract. The nested Using blocks close the reader and
    ''' the file even when deserialization throws. Errors also go to the console.
    ''' </summary>
    Public Sub UniversalGetObjectFromXML_AndRead(fileName As String, ByRef obj As Object, Log As MainLog)
        Try
            Dim XW As New XmlDictionaryReaderQuotas
            XW.MaxArrayLength = 2000000000
            XW.MaxStringContentLength = 2000000000
            XW.MaxDepth = 2000000000
            XW.MaxBytesPerRead = 2000000000
            XW.MaxNameTableCharCount = 2000000000

            Using stream As FileStream = File.OpenRead(fileName)
                Using rdr As XmlDictionaryReader = XmlDictionaryReader.CreateTextReader(stream, XW)
                    Dim obj1 As New DataContractSerializer(obj.GetType)
                    obj = obj1.ReadObject(rdr, True)
                    obj1 = Nothing
                End Using
            End Using

        Catch ex As Exception
            Console.WriteLine(ex.Message)
            If Log IsNot Nothing Then Log.Write(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Writes obj's XML to fileName. File.Create truncates an existing file first, so a failure
    ''' part-way through leaves the file empty or partly written. Errors are logged when log is
    ''' given.
    ''' </summary>
    Public Sub UniversalGetXMLFromObject_AndSave(ByRef obj As Object, log As MainLog, fileName As String)
        Try
            Using stream As FileStream = File.Create(fileName)
                Dim obj1 As New DataContractSerializer(obj.GetType)
                obj1.WriteObject(stream, obj)
            End Using
        Catch ex As Exception
            If log IsNot Nothing Then log.Write(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Reads a header row of field names into SrcFields with quoted fields allowed. The first
    ''' non-empty row supplies the initial list. Each later row fills only slots that are still
    ''' empty, at positions the header already has, and only with non-empty values. Rows are counted
    ''' only when they contain fields, and the loop stops after 11 of them. The parser is closed on
    ''' return, so it cannot be reused by the caller.
    ''' </summary>
    Public Sub GetCSVFields(ByRef sParser As FileIO.TextFieldParser, Delim As String, ByRef SrcFields As List(Of String), ByRef Log As MainLog)
        sParser.HasFieldsEnclosedInQuotes = True
        sParser.SetDelimiters(Delim)
        Dim LineNum As Integer = 0
        Try
            While Not sParser.EndOfData
                Dim fields As String()
                fields = sParser.ReadFields()
                If fields IsNot Nothing AndAlso fields.Count > 0 Then
                    If LineNum = 0 Then
                        SrcFields.AddRange(fields)
                    Else
                        ' Fields beyond the header's length are ignored, and a slot that is
                        ' already filled is never overwritten. Example: a header "a,,c" followed
                        ' by a row "x,y,z" gives a, y, c.
                        For f = 0 To fields.Count - 1
                            If f <= SrcFields.Count - 1 Then
                                If fields(f) <> "" Then
                                    If SrcFields(f) = "" Then SrcFields(f) = fields(f)
                                End If
                            End If
                        Next
                    End If
                    LineNum += 1
                    ' After the first row plus ten more, the loop stops even if some slots are
                    ' still empty, which bounds the work on large files.
                    If LineNum > 10 Then Exit While 'if file is big and the fields is not yet filled
                End If
            End While
        Catch ex As Exception
            Log.Write(ex)
        End Try

        sParser.Close()

    End Sub


    ''' <summary>
    ''' Returns the text between the first occurrence of needle and the next occurrence of
    ''' needle_two after it, using case-sensitive matching; InStr positions are 1-based. Example:
    ''' haystack "a[x]b" with "[" and "]" gives tStart 2 and tEnd 4, so Substring(2, 1) returns "x".
    ''' An empty needle_two means "to the end", so the same call with "" returns "x]b". A missing
    ''' needle or a missing closing marker returns "".
    ''' </summary>
    Public Function GetBetween2(haystack As String, needle As String, needle_two As String) As String
        Dim tStart As Integer
        Dim tEnd As Integer
        tStart = InStr(haystack, needle, CompareMethod.Binary)
        If tStart > 0 Then
            ' The search for the closing marker starts just past the opening needle, so the two
            ' markers can be the same string.
            tEnd = InStr(tStart + Len(needle), haystack, needle_two, CompareMethod.Binary)
            If needle_two = "" Then tEnd = Len(haystack) + 1
            If tEnd > 0 Then
                Try
                    ' The 1-based InStr positions are turned into a 0-based Substring start and
                    ' length. Any out-of-range result from odd inputs is caught and returned as
                    ' "".
                    Return haystack.Substring(tStart + Len(needle) - 1, tEnd - tStart - Len(needle))
                Catch
                    Return ""
                End Try
            End If
        End If
        Return ""
    End Function

    Public Function GetDomainOnlyFromURL(sText As String) As String
        Try
            Dim t As New System.Uri(sText)
            Return t.Host

        Catch
            Console.WriteLine("GetDomainOnlyFromURL " & sText)
        End Try
        Return ""

    End Function


    ''' <summary>
    ''' Same extraction as GetBetween2, but both markers are matched case-insensitively. The
    ''' returned text keeps the haystack's original casing.
    ''' </summary>
    Public Function GetBetweenCompareText(haystack As String, needle As String, needle_two As String) As String
        Dim tStart As Integer
        Dim tEnd As Integer
        tStart = InStr(haystack, needle, CompareMethod.Text)
        If tStart > 0 Then
            tEnd = InStr(tStart + Len(needle), haystack, needle_two, CompareMethod.Text)
            If needle_two = "" Then tEnd = Len(haystack) + 1
            If tEnd > 0 Then
                Try
                    Return haystack.Substring(tStart + Len(needle) - 1, tEnd - tStart - Len(needle))
                Catch
                    Return ""
                End Try
            End If
        End If
        Return ""
    End Function
    ''' <summary>
    ''' Returns everything after the first case-sensitive occurrence of StartsFrom. For "key=value"
    ''' with "key=", tStart is 1 and Substring(4) gives "value". It returns "" when the marker is
    ''' missing.
    ''' </summary>
    Public Function GetStartsFrom(sText As String, StartsFrom As String) As String
        Dim tStart As Integer
        tStart = InStr(sText, StartsFrom, CompareMethod.Binary)
        If tStart > 0 Then
            Try
                Return sText.Substring(tStart + Len(StartsFrom) - 1)
            Catch
                Return ""
            End Try
        Else
            Return ""
        End If
    End Function

    ''' <summary>
    ''' Identifies a help or website page for GoManual. The negative values select general site
    ''' pages, and the values from zero up select manual pages.
    ''' </summary>
    Public Enum ManualPageEnum
        Website_purchase = -3
        Website_support = -2
        Website_main = -1
        startovoe_okno = 0
        vashi_litsenzii = 1
        vkhod_v_sistemu = 2
        sozdanie_akkaunta = 3
        contact_extractor = 4
        poisk_po_klyuchevym_slovam = 5
        poisk_po_sajtu = 6
        poisk_v_fajlakh_i_papkakh = 7
        poisk_v_pochtovom_yashchike = 8
        poisk_kontaktov_kompanii = 9
        poisk_po_spisku = 10
        poisk_v_whois = 11
        poisk_v_yelp = 12
        poisk_v_google_maps = 13
        poisk_v_facebook = 14
        izvlechenie_id_polzovatelej_facebook = 15
        izvlechenie_kontaktov = 16
        poisk_po_klyuchevym_slovam_v_places = 17
        izvlechenie_facebook_id_polzovatelya_iz_url_stranitsy = 18
        email_verifier = 19
        import_kontaktov = 20
        ehksport_kontaktov = 21
        rabota_s_fajlom_proekta = 22
        proverka_email_adresov = 23
        bystraya_proverka = 24
        polnaya_proverka__pryamoe_podklyuchenie_ = 25
        polnaya_proverka__cherez_skripty_ = 26
        nastrojki_programmy = 27
        nastrojka_skriptov = 28
        _25_port = 29
        sozdanie_soobshcheniya = 30
        poluchateli_soobshcheniya = 31
        nastrojki_smtp = 32
        otpravka = 33
        planirovshchik = 34
        otchety = 35
        tegi_peremennye = 36
        avtomaticheskaya_otpiska = 37
        obrabotka_bounces__oshibok_otpravki_ = 38
        licensing = 39
        SMTP = 40

    End Enum


    ' The environment variable ZALVENO_SERVER_URL, where set, points the requests at another server.
    Public SERVER_URL As String = If(Environment.GetEnvironmentVariable("ZALVENO_SERVER_URL"), "http://203.0.113.24/v7/api")

    ''' <summary>
    ''' Sends one request to SERVER_URL/Controller with the given headers, then deserializes the XML
    ''' reply. When Input is given, it is serialized like UniversalGetXMLFromObject and sent by
    ''' POST; otherwise a GET is sent. OutputType must be exactly one of the strings in the Select
    ''' below, including the spacing in "List (Of ...)". Any other value, an empty reply or any
    ''' exception gives Nothing, and exceptions are logged through Log, which must therefore not be
    ''' Nothing.
    ''' </summary>
    Public Function UniversalServerRequest(Log As MainLog, Controller As String, Headers As Dictionary(Of String, String), OutputType As String, Optional Input As Object = Nothing) As Object
        Dim fRes_str As String = ""
        Dim fRes As Object


        Dim tFullURL As String = SERVER_URL & "/" & Controller
        Dim RequestXmlString As String
        ' The body is serialized before the request is created, so a serialization error surfaces
        ' outside the Try below.
        If Input IsNot Nothing Then
            Dim sWriter As TextWriter = New Utf8StringWriter
            Dim xtw As XmlTextWriter = Nothing
            Try
                xtw = New XmlTextWriter(sWriter)
                Dim obj1 As New DataContractSerializer(Input.GetType)
                obj1.WriteObject(xtw, Input)
            Finally


                If xtw IsNot Nothing Then
                    xtw.Flush()
                    xtw.Close()
                End If

            End Try

            xtw.Dispose()
            xtw = Nothing

            RequestXmlString = sWriter.ToString
            sWriter.Dispose()
            sWriter = Nothing

        End If

        Try
            ' WebRequest.Create returns the base type. The implicit cast to HttpWebRequest
            ' succeeds only for http and https addresses; any other scheme throws inside the Try
            ' and is logged.
            Dim request As HttpWebRequest = WebRequest.Create(tFullURL)

            For Each kvp In Headers
                request.Headers.Add(kvp.Key, kvp.Value)
            Next

            request.Accept = "application/xml"

            If Input IsNot Nothing Then
                request.Method = "POST"

                ' ContentLength must be set before GetRequestStream, and it has to equal the UTF-8
                ' byte count, not the character count.
                Dim data As Byte() = Encoding.UTF8.GetBytes(RequestXmlString)
                request.ContentLength = data.Length

                Using stream = request.GetRequestStream()
                    stream.Write(data, 0, data.Length)
                End Using
            Else
                request.Method = "GET"
            End If

            Dim responseReader As Stream
            Using response As HttpWebResponse = request.GetResponse
                responseReader = response.GetResponseStream
                ' Automatic decompression is not turned on, so the reply body is wrapped in a
                ' matching decompressor according to the Content-Encoding header. That header is
                ' empty when the server sends none.
                If response.ContentEncoding.ToLower().Contains("gzip") Then
                    responseReader = New GZipStream(responseReader, CompressionMode.Decompress)
                ElseIf response.ContentEncoding.ToLower().Contains("deflate") Then
                    responseReader = New DeflateStream(responseReader, CompressionMode.Decompress)
                End If

                If responseReader IsNot Nothing Then
                    Using reader As New StreamReader(responseReader, Text.Encoding.UTF8)
                        fRes_str = reader.ReadToEnd()
                    End Using
                    responseReader.Dispose()
                End If

            End Using

            ' The reply quotas raise only array and string lengths, so the other reader limits
            ' stay at their defaults.
            If fRes_str <> "" Then
                Dim XW As New XmlDictionaryReaderQuotas
                XW.MaxArrayLength = 1000000000
                XW.MaxStringContentLength = 1000000000

                Dim stream As New MemoryStream(Encoding.UTF8.GetBytes(fRes_str))
                Dim rdr As XmlDictionaryReader = XmlDictionaryReader.CreateTextReader(stream, XW)

                ' Each supported OutputType maps to one fixed contract type, and ReadObject's
                ' verifyObjectName True requires the reply's root element to match that type.
                Select Case OutputType
                    Case "SEScrapeClass"
                        Dim obj As New DataContractSerializer(GetType(SEScrapeClass))
                        fRes = obj.ReadObject(rdr, True)
                    Case "AccountReplyClass"
                        Dim obj As New DataContractSerializer(GetType(AccountReplyClass))
                        fRes = obj.ReadObject(rdr, True)
                    Case "List (Of LicenseClass)"
                        Dim obj As New DataContractSerializer(GetType(List(Of AccountReplyClass.LicenseClass)))
                        fRes = obj.ReadObject(rdr, True)
                    Case "String"
                        Dim obj As New DataContractSerializer(GetType(String))
                        fRes = obj.ReadObject(rdr, True)
                    Case "MailerSettingsClass"
                        Dim obj As New DataContractSerializer(GetType(MailerSettingsClass))
                        fRes = obj.ReadObject(rdr, True)
                    Case "List (Of UnsubscribeRequestClass)"
                        Dim obj As New DataContractSerializer(GetType(List(Of UnsubscribeRequestClass)))
                        fRes = obj.ReadObject(rdr, True)
                End Select


                rdr.Close()
                rdr.Dispose()
                stream.Dispose()
                rdr = Nothing

            End If

            Return fRes

        Catch ex As Exception
            Log.Write("UniversalServerRequest2 " & ex.Message & ex.StackTrace)
        End Try

    End Function

    ''' <summary>
    ''' Opens the manual page for Page in the default browser. LoadedLanguageIdx 2 selects the
    ''' localized page and every other index selects the default page. A value with no matching Case
    ''' leaves the link empty, and then nothing opens.
    ''' </summary>
    Public Sub GoManual(Page As ManualPageEnum)
        Dim tLink As String = ""
        Select Case Page

            Case ManualPageEnum.SMTP
                Select Case LoadedLanguageIdx
                    Case Else
                        tLink = "https://zalveno.com/2025/10/02/where-to-get-smtp-for-sending/"
                End Select
            Case ManualPageEnum.Website_purchase
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/pricing/"
                    Case Else
                        tLink = "https://zalveno.com/pricing/"
                End Select
            Case ManualPageEnum.Website_support
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/support/"
                    Case Else
                        tLink = "https://zalveno.com/support/"
                End Select
            Case ManualPageEnum.Website_main
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/"
                    Case Else
                        tLink = "https://zalveno.com/"
                End Select

            Case ManualPageEnum.startovoe_okno
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/startovoe_okno.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/start_window.htm"
                End Select
            Case ManualPageEnum.vashi_litsenzii
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/vashi_litsenzii.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/your_licenses.htm"
                End Select
            Case ManualPageEnum.licensing
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/litsenzirovanie.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/licensing.htm"
                End Select

            Case ManualPageEnum.vkhod_v_sistemu
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/vkhod_v_sistemu.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/logging_in.htm"
                End Select
            Case ManualPageEnum.sozdanie_akkaunta
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/sozdanie_akkaunta.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/creating_an_account.htm"
                End Select
            Case ManualPageEnum.contact_extractor
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/contact_extractor.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/contact_extractor.htm"
                End Select

            Case ManualPageEnum.poisk_po_klyuchevym_slovam
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_po_klyuchevym_slovam.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/keyword_search.htm"
                End Select
            Case ManualPageEnum.poisk_po_sajtu
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_po_sajtu.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/site_search.htm"
                End Select
            Case ManualPageEnum.poisk_v_fajlakh_i_papkakh
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_fajlakh_i_papkakh.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/search_in_files_and_folders.htm"
                End Select
            Case ManualPageEnum.poisk_v_pochtovom_yashchike
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_pochtovom_yashchike.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/mailbox_search.htm"
                End Select
            Case ManualPageEnum.poisk_kontaktov_kompanii
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_kontaktov_kompanii.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/search_for_company_contacts.htm"
                End Select
            Case ManualPageEnum.poisk_po_spisku
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_po_spisku.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/search_the_list.htm"
                End Select
            Case ManualPageEnum.poisk_v_whois
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_whois.htm"
                    Case Else
                        tLink = "https://zalveno.com/"
                End Select
            Case ManualPageEnum.poisk_v_yelp
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_yelp.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/yelp_search.htm"
                End Select
            Case ManualPageEnum.poisk_v_google_maps
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_google_maps.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/google_maps_search.htm"
                End Select
            Case ManualPageEnum.poisk_v_facebook
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_v_facebook.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/facebook_search.htm"
                End Select
            Case ManualPageEnum.izvlechenie_id_polzovatelej_facebook
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/izvlechenie_id_polzovatelej_facebook.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/extracting_facebook_user_ids.htm"
                End Select
            Case ManualPageEnum.izvlechenie_kontaktov
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/izvlechenie_kontaktov.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/extracting_contacts.htm"
                End Select
            Case ManualPageEnum.poisk_po_klyuchevym_slovam_v_places
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poisk_po_klyuchevym_slovam_v_places.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/keyword_search_in_places.htm"
                End Select
            Case ManualPageEnum.izvlechenie_facebook_id_polzovatelya_iz_url_stranitsy
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/izvlechenie_facebook_id_polzovatelya_iz_url_stranitsy.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/extract_facebook_user_id_from_page_url.htm"
                End Select
            Case ManualPageEnum.email_verifier
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/email_verifier.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/email_verifier.htm"
                End Select

            Case ManualPageEnum.import_kontaktov
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/import_kontaktov.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/importing_contacts.htm?"
                End Select
            Case ManualPageEnum.ehksport_kontaktov
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/ehksport_kontaktov.htm"
                    Case Else
                        tLink = "https://zalveno.com/"
                End Select
            Case ManualPageEnum.rabota_s_fajlom_proekta
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/rabota_s_fajlom_proekta.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/exporting_contacts.htm"
                End Select

            Case ManualPageEnum.proverka_email_adresov
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/proverka_email_adresov.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/verification_of_email_addresses.htm"
                End Select
            Case ManualPageEnum.bystraya_proverka
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/bystraya_proverka.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/quick_verification.htm"
                End Select
            Case ManualPageEnum.polnaya_proverka__pryamoe_podklyuchenie_
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/polnaya_proverka__pryamoe_podklyuchenie_.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/full_verification__direct_connection_.htm"
                End Select
            Case ManualPageEnum.polnaya_proverka__cherez_skripty_
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/polnaya_proverka__cherez_skripty_.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/full_verification__via_scripts_.htm"
                End Select

            Case ManualPageEnum.nastrojki_programmy
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/nastrojki_programmy.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/program_settings.htm"
                End Select
            Case ManualPageEnum.nastrojka_skriptov
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/nastrojka_skriptov.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/configuring_scripts.htm"
                End Select
            Case ManualPageEnum._25_port
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/25_port.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/port_25.htm"
                End Select

            Case ManualPageEnum.sozdanie_soobshcheniya
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/sozdanie_soobshcheniya.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/creating_an_email.htm"
                End Select
            Case ManualPageEnum.poluchateli_soobshcheniya
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/poluchateli_soobshcheniya.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/email_recipients.htm"
                End Select
            Case ManualPageEnum.nastrojki_smtp
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/nastrojki_smtp.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/smtp_settings.htm"
                End Select
            Case ManualPageEnum.otpravka
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/otpravka.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/sending.htm"
                End Select
            Case ManualPageEnum.planirovshchik
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/planirovshchik.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/scheduler.htm"
                End Select
            Case ManualPageEnum.otchety
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/otchety.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/reports.htm"
                End Select
            Case ManualPageEnum.tegi_peremennye
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/tegi_peremennye.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/variable_tags.htm"
                End Select
            Case ManualPageEnum.avtomaticheskaya_otpiska
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/avtomaticheskaya_otpiska.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/automatic_unsubscribing.htm"
                End Select


            Case ManualPageEnum.obrabotka_bounces__oshibok_otpravki_
                Select Case LoadedLanguageIdx
                    Case 2
                        tLink = "https://zalveno.com/ru/docs/obrabotka_bounces__oshibok_otpravki_.htm"
                    Case Else
                        tLink = "https://zalveno.com/docs/handling_bounces__delivery_failures_.htm"
                End Select


        End Select
        ' On .NET Framework, Process.Start with a URL goes through the shell, which hands it to
        ' the registered browser.
        If tLink <> "" Then Process.Start(tLink)

    End Sub


    ''' <summary>
    ''' Returns a random string drawn from the selected character groups plus any Others. The length
    ''' comes from Random1.Next(NumFrom, NumTo), whose upper bound is exclusive, so 5 and 8 give 5,
    ''' 6 or 7 characters. NumTo below NumFrom throws. Characters are picked independently and with
    ''' equal chance from fText, so characters listed twice in Others are picked more often. If no
    ''' group is selected and Others is empty, any nonzero length throws when indexing the empty
    ''' alphabet.
    ''' </summary>
    Public Function GenerateText(NumFrom As Integer, NumTo As Integer, aa As Boolean, AAA As Boolean, Nums As Boolean, Others As String) As String
        Dim MaxNum As Integer
        Dim fText As String = ""
        If aa = True Then fText &= "qwertyuiopasdfghjklzxcvbnm"
        If AAA = True Then fText &= "QWERTYUIOPASDFGHJKLZXCVBNM"
        If Nums = True Then fText &= "1234567890"
        If Others <> "" Then fText &= Others
        MaxNum = Random1.Next(NumFrom, NumTo)
        ' The alphabet is repeated once per output position, and each copy is reduced to one
        ' randomly indexed character.
        Dim chars = Enumerable.Repeat(fText, MaxNum).Select(Function(s) s(Random1.[Next](s.Length))).ToArray()
        Return New [String](chars)
    End Function

    ''' <summary>
    ''' Reports a statistic to the server in the background and returns at once, without waiting for
    ''' the result. A Value1 of 0 sends nothing. A Value1 of -1 sends the URL-encoded Value2 text
    ''' instead of Value1. Login and password travel URL-encoded in request headers, and StatsType
    ''' is sent as its numeric value.
    ''' </summary>
    Public Sub SendStats(Login As String, Password As String, Log As MainLog, StatsType As StatsTypeEnum, Value1 As Integer, Optional Value2 As String = "")
        Try
            If Value1 = 0 Then Exit Sub
            Task.Run(
                Sub()
                    Try
                        Dim Headers As New Dictionary(Of String, String)
                        Headers.Add("UserName", HttpUtility.UrlEncode(Login))
                        Headers.Add("Password", HttpUtility.UrlEncode(Password))
                        Headers.Add("StatsType", Val(StatsType))
                        If Value1 = -1 Then
                            Headers.Add("Value2", HttpUtility.UrlEncode(Value2))
                        Else
                            Headers.Add("Value1", Value1)
                        End If
                        Dim resp As String = UniversalServerRequest(Log, "Account/SendStats", Headers, "String")
                        ' This condition reduces to resp <> "err100", so "err100" is the only
                        ' reply treated as success. Any other reply, including Nothing, is logged.
                        If resp = "" OrElse resp <> "err100" Then
                            Log.Write("SendStats error: " & resp)
                            Console.WriteLine("SendStats error: " & resp)
                        End If
                        ' The background task stays alive for five more seconds after the request
                        ' before it ends.
                        Threading.Thread.Sleep(5000)
                    Catch ex As Exception
                        Log.Write(ex)
                        Console.WriteLine("SendStats exception: " & ex.Message)
                    End Try
                End Sub
            )

        Catch ex As Exception
            Log.Write(ex)
        End Try
    End Sub



    ''' <summary>
    ''' Runs an executable without a window and returns its standard output when the exit code is 0.
    ''' A start failure or a nonzero exit code becomes an exception whose message includes standard
    ''' error and the captured output. Standard output is read asynchronously while standard error
    ''' is read to its end on this thread, so a full pipe on either stream cannot block the child.
    ''' </summary>
    Public Function RunExternalExe(filename As String, Optional arguments As String = Nothing) As String
        Dim output As String
        Dim process__1 As New Process()
        process__1.StartInfo.FileName = filename
        If Not String.IsNullOrEmpty(arguments) Then
            process__1.StartInfo.Arguments = arguments
        End If

        process__1.StartInfo.CreateNoWindow = True
        process__1.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        process__1.StartInfo.UseShellExecute = False
        process__1.StartInfo.RedirectStandardError = True
        process__1.StartInfo.RedirectStandardOutput = True
        Dim sb As New StringBuilder()
        ' Each output line is appended as it arrives. The final callback carries Nothing for Data
        ' and adds one empty line.
        AddHandler process__1.OutputDataReceived, Function(sender, args)
                                                      sb.AppendLine(args.Data)

                                                  End Function
        Dim errors As String = Nothing

        Try
            process__1.Start()
            process__1.BeginOutputReadLine()
            errors = process__1.StandardError.ReadToEnd()
            ' WaitForExit without a timeout also waits for the asynchronous output handlers to
            ' finish, so sb is complete before it is read below.
            process__1.WaitForExit()
        Catch ex As Exception
            Throw New Exception("OS error while executing " & Format(filename, arguments) & ": " & ex.Message, ex)
        End Try

        If process__1.ExitCode = 0 Then
            output = sb.ToString()
        Else
            Dim message As New StringBuilder()

            If Not String.IsNullOrEmpty(errors) Then
                message.AppendLine(errors)
            End If

            If sb.Length <> 0 Then
                message.AppendLine("Std output:")
                message.AppendLine(sb.ToString())
            End If

            Throw New Exception(Format(filename, arguments) & " finished with exit code = " & process__1.ExitCode & ": " & message.ToString())
        End If

        Return output
    End Function

    ''' <summary>
    ''' Hands PathToSend to another program's window, starting that program if needed. A window
    ''' whose title equals WindowTitle is preferred. Failing that, the first running process named
    ''' AppName that has a main window is used, whatever its title. If neither exists, the program
    ''' is launched and polled for up to ten seconds in total. Failures are reported with message
    ''' boxes and never thrown.
    ''' </summary>
    Public Sub TransferTo(WindowTitle As String, AppName As String, PathToSend As String, Me_Handle As Long, Settings1_Login As String, Settings1_Password As String, Application_StartupPath As String)
        Dim hWnd = FindWindowByTitle(WindowTitle)
        If hWnd = IntPtr.Zero Then
            Dim tProcs = Process.GetProcessesByName(AppName)
            If tProcs.Length > 0 Then
                For Each proc In tProcs
                    If proc.MainWindowHandle <> IntPtr.Zero Then
                        hWnd = proc.MainWindowHandle
                        Exit For
                    End If
                Next
            End If
        End If
        If hWnd = IntPtr.Zero Then
            Try
                Dim ExtractorLaunchPath = ""
                ' The executable is chosen from AppName, case-insensitively. A name containing
                ' neither "verifier" nor "sender" leaves the path empty, so Process.Start throws
                ' and the Catch reports the failure.
                If AppName.ToLower.Contains("verifier") Then ExtractorLaunchPath = GetVerifierLaunchPath(Application_StartupPath, DebugMode:=False)
                If AppName.ToLower.Contains("sender") Then ExtractorLaunchPath = GetSenderLauncherPath(Application_StartupPath, DebugMode:=False)
                ' The password goes in the new process's environment, which other users can't read, not on its command line.
                Dim StartInfo As New ProcessStartInfo(ExtractorLaunchPath, Settings1_Login) With {.UseShellExecute = False}
                ' EnvironmentVariables is honoured only because UseShellExecute is False, so that
                ' setting has to stay False.
                StartInfo.EnvironmentVariables("ZALVENO_PASSWORD") = Settings1_Password
                Dim ExtractorProc = Process.Start(StartInfo)

                ' Both polling loops below add to msWaited1, so together they wait at most ten
                ' seconds, in 100 ms steps.
                Dim msWaited1 As Integer = 0
                Dim maxMsToWaitDirect = 1000 * 10
                Dim msToWait = 100

                ' First waits for the started process to show a main window. Refresh is needed
                ' because a Process object caches MainWindowHandle. When Process.Start returned
                ' Nothing, the process is looked up by name instead.
                While (ExtractorProc Is Nothing OrElse ExtractorProc.MainWindowHandle = IntPtr.Zero) AndAlso msWaited1 < maxMsToWaitDirect
                    Threading.Thread.Sleep(msToWait)
                    msWaited1 += msToWait
                    If ExtractorProc IsNot Nothing Then
                        ExtractorProc.Refresh()
                    Else
                        Dim tProcs = Process.GetProcessesByName(AppName)
                        If tProcs.Length > 0 Then
                            ExtractorProc = tProcs(0)
                        End If
                    End If
                End While

                ' Then waits for a window whose title equals WindowTitle. This runs only if time
                ' is left, and leaves hWnd at zero when the title never appears.
                While msWaited1 < maxMsToWaitDirect

                    Threading.Thread.Sleep(msToWait)
                    msWaited1 += msToWait

                    For Each proc In Process.GetProcessesByName(AppName)
                        If proc.MainWindowHandle <> IntPtr.Zero Then
                            If GetWindowText(proc.MainWindowHandle) = WindowTitle Then
                                hWnd = proc.MainWindowHandle
                                Exit While
                            End If
                        End If
                    Next
                End While

            Catch ex As Exception
                MsgBox($"Failed to start {AppName}: " + ex.Message)
                Exit Sub
            End Try
        End If

        ' Send data
        If hWnd = IntPtr.Zero Then
            MsgBox($"Window not found: {AppName}.")
            Exit Sub
        End If

        ' Me_Handle is passed as the sender handle in wParam of the WM_COPYDATA message.
        If Not SendStringViaCopyData(Me_Handle, hWnd, PathToSend) Then
            MsgBox("Failed to send data")
            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Reads a window's full title, sized by its reported length; the extra character leaves room
    ''' for the terminator. A zero length or a failed read gives an empty string. Unlike the
    ''' three-argument call used by FindWindowByTitle, the title is not cut off at 255 characters.
    ''' </summary>
    Private Function GetWindowText(hWnd As IntPtr) As String
        Dim length As Integer = WinApi.GetWindowTextLength(hWnd)
        If length = 0 Then
            Return String.Empty
        End If

        Dim title As New StringBuilder(length + 1)
        Dim result As Integer = WinApi.GetWindowText(hWnd, title, title.Capacity)
        If result > 0 Then
            Return title.ToString()
        Else
            Return String.Empty
        End If
    End Function
End Module
