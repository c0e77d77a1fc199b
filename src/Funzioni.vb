Imports System.IO.Compression
''' <summary>
''' Wraps calls to the web service under My.Settings.WebPath through the shared WC client. Most
''' calls return an empty string or False when the download fails, instead of throwing.
''' </summary>
Module Funzioni
    ''' <summary>
    ''' Returns only the first line of the server reply. On a failed download the reply is empty,
    ''' and Split then yields a single empty element, so the result is "".
    ''' </summary>
    Public Function VersioneSito() As String
        Dim WSver As String
        Dim sSplit() As String
        Try
            WSver = WC.DownloadString(My.Settings.WebPath & "version.php")
        Catch
            WSver = ""
        End Try
        sSplit = Split(WSver, vbCrLf)
        Return sSplit(0)
    End Function
    ''' <summary>
    ''' Same as the parameterless overload, but the server gets the caller's version so it can
    ''' answer for that version.
    ''' </summary>
    Public Function VersioneSito(ByVal scver As String) As String
        Dim WSver As String
        Dim sSplit() As String
        Try
            WSver = WC.DownloadString(My.Settings.WebPath & "versionforsc.php?scver=" & scver)
        Catch
            WSver = ""
        End Try
        sSplit = Split(WSver, vbCrLf)
        Return sSplit(0)
    End Function
    Public Function VersioneFullSito() As String
        Dim WSver As String
        Dim sSplit() As String
        Try
            WSver = WC.DownloadString(My.Settings.WebPath & "fullversion.php")
        Catch
            WSver = ""
        End Try
        sSplit = Split(WSver, vbCrLf)
        Return sSplit(0)
    End Function
    ''' <summary>
    ''' Repair calls this with the major part of the registry version to pick the package folder it
    ''' downloads.
    ''' </summary>
    Public Function VersioneFullSito(ByVal scver As String) As String
        Dim WSver As String
        Dim sSplit() As String
        Try
            WSver = WC.DownloadString(My.Settings.WebPath & "fullversionforsc.php?scver=" & scver)
        Catch
            WSver = ""
        End Try
        sSplit = Split(WSver, vbCrLf)
        Return sSplit(0)
    End Function

    ''' <summary>
    ''' Fills S and N from a text file of lines such as "[3] Pro %Tier%". That example gives N = 3
    ''' and S = "Pro " followed by Dic.Translate("Tier"). Returns False and leaves both arrays empty
    ''' when the file can't be read.
    ''' </summary>
    Public Function OpzioniLicenza(ByRef S() As String, ByRef N() As Integer) As Boolean
        Dim Ol As String
        ' ReDim to -1 leaves empty arrays, so each UBound(N) + 1 below starts at index 0.
        ReDim S(-1)
        ReDim N(-1)
        Try
            Ol = WC.DownloadString(My.Settings.WebPath & "OpzioniLicenza.txt")
        Catch
            Ol = ""
        End Try
        If Ol = "" Then Return False
        Dim sSplit() As String = Split(Ol, vbCrLf)
        For i = 0 To UBound(sSplit)
            Dim Sl As String = Trim(sSplit(i))
            If Sl <> "" Then
                ' N and S grow together, so the same index links a number to its text.
                ReDim Preserve N(UBound(N) + 1)
                ReDim Preserve S(UBound(N))
                ' Val reads the digits after the opening character and stops at "]".
                N(UBound(N)) = Val(Mid(Sl, 2))
                Dim Pos As Integer = InStr(Sl, "]")
                Sl = Trim(Mid(Sl, Pos + 1))
                Dim St As String = ""
                Dim TraduceEnabled As Boolean = False
                ' Text between a pair of % signs is sent to the dictionary, and any other text is
                ' copied as is. If a % is never closed, the text collected after it is dropped.
                For j = 1 To Len(Sl)
                    If Mid(Sl, j, 1) = "%" Then
                        If TraduceEnabled = False Then
                            St = ""
                            TraduceEnabled = True
                        Else
                            TraduceEnabled = False
                            S(UBound(S)) += Dic.Translate(St)
                            St = ""
                        End If
                    Else
                        If TraduceEnabled Then
                            St &= Mid(Sl, j, 1)
                        Else
                            S(UBound(S)) &= Mid(Sl, j, 1)
                        End If
                    End If
                Next
            End If
        Next
        Return True
    End Function

    Sub CaricaDizionario()
        Dim WSver As String
        Try
            WSver = WC.DownloadString(My.Settings.WebPath & "dictionary.txt")
        Catch
            WSver = ""
        End Try
        ' Dic is rebuilt even when the download failed, from the empty string.
        Dic = New Dizionario(WSver)
    End Sub

    Public Function CheckSpaceClaimProcess() As Boolean
        Dim P As Process()
        P = Process.GetProcesses()
        CheckSpaceClaimProcess = False
        For i = 0 To UBound(P)
            ' The match ignores case and must start at position 1 of the process name.
            If InStr(P(i).ProcessName, "spaceclaim", CompareMethod.Text) = 1 Then CheckSpaceClaimProcess = True
        Next
    End Function

    ''' <summary>
    ''' Builds a 16-character key from the serial number of the drive that holds the temp folder.
    ''' For serial 100: Int(100/9)*7 = 77, giving "4D" &amp; "64", padded with zeros to
    ''' "4D64000000000000". When the drive is not ready, serial -1 gives key -7, and the hex text is
    ''' "FFFFFFF9FFFFFFFF".
    ''' </summary>
    Public Function CpuId() As String
        Dim serial As Integer, key As Integer
        Dim fs As Object = CreateObject("Scripting.FileSystemObject")
        Dim drv As Object 'Scripting.Drive
        Dim s As String
        drv = fs.GetDrive(fs.GetDriveName(System.IO.Path.GetTempPath))
        If drv.IsReady Then
            serial = drv.SerialNumber
        Else
            serial = -1
        End If
        key = (Int(serial / 9) * 7)
        drv = Nothing
        s = key.ToString("X2") & serial.ToString("X2")
        ' Pads with zeros and cuts to exactly 16 characters.
        s = Mid(s & "0000000000000000000000000000000000000", 1, 16)
        Return s
    End Function

    ''' <summary>
    ''' Takes the current date from the server so the clock on this PC plays no part. If the
    ''' download fails, it returns the far-future fallback.
    ''' </summary>
    Public Function getToday() As DateTime
        Dim Today As String
        Try
            Today = WC.DownloadString(My.Settings.WebPath & "today.php")
        Catch
            Return #12/31/2999#
        End Try
        Dim sSplit() As String = Split(Today, vbCrLf)
        Dim sl As String = Trim(sSplit(0))
        ' Expects year, month and day at character positions 1, 6 and 9 of the first line.
        Dim d As Date = New Date(Val(Mid(sl, 1, 4)), Val(Mid(sl, 6, 2)), Val(Mid(sl, 9, 2)))
        Return d
    End Function

    Function StringToDate(ByVal dt As String) As Date
        Try
            ' Uses the same position layout as getToday. On a bad value it returns the far-future
            ' fallback, so a license date that can't be parsed never counts as expired.
            Return New Date(Val(Mid(dt, 1, 4)), Val(Mid(dt, 6, 2)), Val(Mid(dt, 9, 2)))
        Catch
            Return #12/31/2999#
        End Try
    End Function


    ''' <summary>
    ''' Returns the first line of the license reply. Exp is set only when that line holds a ":"
    ''' followed by a date earlier than the server's today. If getToday fails, its far-future value
    ''' makes any parsed date count as expired.
    ''' </summary>
    Public Function GetLicense(ByVal ID As String, ByRef Exp As Boolean) As String
        Dim License As String
        Exp = False
        Try
            License = WC.DownloadString(My.Settings.WebPath & "license.php?id=" & ID)
        Catch
            License = ""
        End Try
        Dim sSplit() As String = Split(License, vbCrLf)
        Dim sl As String = sSplit(0)
        Dim j As Integer = InStr(sl, ":")
        If j > 0 Then
            Dim DT As Date = getToday()
            Dim dd As Integer = StringToDate(Trim(Mid(sl, j + 1))).Subtract(DT).TotalDays
            If dd < 0 Then Exp = True
        End If
        Return sl
    End Function

    Public Function GetUserName(ByVal ID As String) As String
        Dim UName As String
        Try
            UName = WC.DownloadString(My.Settings.WebPath & "fullname.php?id=" & ID)
        Catch
            UName = ""
        End Try
        Dim sSplit() As String = Split(UName, vbCrLf)
        Return sSplit(0)
    End Function

    ''' <summary>
    ''' Builds one "&amp;name=value" query pair. The value goes through ClearString, so characters
    ''' such as &amp; and = can't add extra pairs.
    ''' </summary>
    Function getString(ByVal Name As String, ByVal Value As String)
        Return "&" & Name & "=" & ClearString(Value)
    End Function

    ''' <summary>
    ''' Old wins over Pending when both are set. The reply lines are resized to exactly 100 entries,
    ''' so callers can index 0 to 99. Missing lines are Nothing, and lines past 99 are dropped.
    ''' </summary>
    Public Function ReadData(ByVal ID As String, Optional ByVal Pending As Boolean = False, Optional ByVal Old As Boolean = False) As String()
        Dim L As String = "register"
        If Pending Then L = "pending_register"
        If Old Then L = "old_register"
        Dim cmd As String = My.Settings.WebPath & "data.php?location=" & L & "&id=" & ID
        Dim AnsWS As String
        Try
            AnsWS = WC.DownloadString(cmd)
        Catch
            AnsWS = ""
        End Try
        Dim sSplit() As String = Split(AnsWS, vbCrLf)
        ReDim Preserve sSplit(99)
        Return sSplit
    End Function
    Public Function DoRegister(ByVal ID As String, ByVal Nick As String, ByVal Email As String, ByVal Name As String, ByVal Surname As String, ByVal Company As String, ByVal Scope As String, ByVal Role As String) As Boolean
        Dim URL As String = ""
        ' The query is built before the checks below, which reject the call without contacting the
        ' server.
        URL += getString("id", ID) + getString("nick", Nick) + getString("mail", Email) + getString("name", Name) + getString("surname", Surname)
        URL += getString("company", Company) + getString("scope", Scope) + getString("role", Role) + getString("lic_type", "") + getString("lic_exp", "")
        If Trim(ID) = "" Then Return False
        If Trim(Nick) = "" Then Return False
        If Trim(Name) = "" Then Return False
        If Trim(Surname) = "" Then Return False
        If InStr(Email, "@") = 0 Or Len(Email) < 5 Then Return False
        ' Mid from 2 drops the leading "&" of the first pair.
        URL = My.Settings.WebPath & "register.php?" & Mid(URL, 2)
        Dim AnsWS As String = ""
        Try
            AnsWS = WC.DownloadString(URL)
        Catch
            AnsWS = ""
        End Try
        ' Success means only that the reply contains the registration marker.
        If InStr(AnsWS, "<registration_ok>") = 0 Then Return False
        Return True
    End Function

    Public Function Uninstall() As Boolean
        ' Errors don't throw here. Success is judged by whether Err still holds a description
        ' after the delete.
        On Error Resume Next
        System.IO.Directory.Delete(JC_Path, True)
        If Err.Description = "" Then Return True
        Return False
    End Function

    Public Function Repair() As Boolean
        Try
            ' Reads the installed version from the registry, keeping the current SC_Ver as the
            ' default.
            SC_Ver = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\SpaceClaim\RS", "Ver", SC_Ver)
            JC_Web_LastVersion = VersioneFullSito(SC_Ver.Split(".")(0))
            If JC_Web_LastVersion = "" Then
                MsgBox("Error connecting to the website.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Return False
            End If
            Dim URLZip = My.Settings.WebPath & "FULL/" & SC_Ver.Split(".")(0) & "/V" & JC_Web_LastVersion & "/"
            ' Wipes the folder, then clears the error Uninstall may have left, so the check at the
            ' end reflects only later steps.
            Uninstall()
            Err.Clear()
            MkDir(JC_Path)
            ' The installer is saved twice, first under a name that includes the version and later
            ' as jsetup.exe.
            WC.DownloadFile(URLZip & "../setup/jsetup.exe", JC_Path + "jsetup" + JC_Web_LastVersion + ".exe")
            WC.DownloadFile(URLZip & "juice.zip", JC_Path & "juice.zip")
            ZipFile.ExtractToDirectory(JC_Path & "juice.zip", JC_Path)
            ' The trailing "F" is written after the version number in Version.txt.
            IO.File.WriteAllText(JC_Path & "Version.txt", JC_Web_LastVersion & "F")
            WC.DownloadFile(URLZip & "../setup/jsetup.exe", JC_Path + "jsetup.exe")
            IO.File.Delete(JC_Path & "juice.zip")
            ' Any exception in these steps goes to the Catch and returns False.
            If Err.Description <> "" Then Return False
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function SaveData(ByVal Location As String, ByVal ID As String, ByVal Nick As String, ByVal Email As String, ByVal Name As String, ByVal Surname As String, ByVal Company As String, ByVal Scope As String, ByVal Role As String) As Boolean
        Dim URL As String = getString("location", Location)
        URL += getString("id", ID) + getString("nick", Nick) + getString("mail", Email) + getString("name", Name) + getString("surname", Surname)
        URL += getString("company", Company) + getString("scope", Scope) + getString("role", Role)
        If Trim(ID) = "" Then Return False
        If Trim(Nick) = "" Then Return False
        If Trim(Name) = "" Then Return False
        If Trim(Surname) = "" Then Return False
        If InStr(Email, "@") = 0 Or Len(Email) < 5 Then Return False
        URL = My.Settings.WebPath & "save.php?" & Mid(URL, 2)
        Dim AnsWS As String = ""
        Try
            AnsWS = WC.DownloadString(URL)
        Catch
            AnsWS = ""
        End Try
        If InStr(AnsWS, "<save_ok>") = 0 Then Return False
        Return True
    End Function

    ''' <summary>
    ''' Trims the text, turns apostrophes into backticks and each listed symbol into "_", so
    ''' "a&amp;b=c" becomes "a_b_c".
    ''' </summary>
    Public Function ClearString(ByVal S As String) As String
        ClearString = Trim(S)
        ClearString = ClearString.Replace("'", "`")
        Dim ss As String = "|\!" + Chr(34) + "£$%&/=?^*+[]{}°#§:;,<>"
        For i = 1 To Len(ss)
            ClearString = ClearString.Replace(Mid(ss, i, 1), "_")
        Next
    End Function

    Public Function isValidMail(ByVal M As String) As Boolean
        If Len(M) < 6 Then Return False
        Dim k As Integer = InStr(M, "@")
        If k < 2 Then Return False
        ' A second @ anywhere after the first makes the address invalid.
        Dim kk As Integer = InStr(k + 1, M, "@", CompareMethod.Text)
        If kk > 0 Then Return False
        kk = InStr(k + 1, M, ".", CompareMethod.Text)
        If kk = 0 Then Return False
        If kk < k + 2 Or kk = Len(M) Then Return False
        Return True
    End Function
End Module
