Imports SetUpRentenor.Form1
Imports Microsoft.Win32
Imports System.Management
Imports System.IO
''' <summary>
''' Locates a licensing USB drive, reads a six-character client code from a marker file on it, and
''' asks a web server whether that client holds a subscription for a given product. A drive is
''' accepted by its USB serial, taken from the WMI PnP device ID, and by a 94-character first line
''' in the marker file. The results fill the shared NumDongle, CodeClient and driveHarf fields.
''' wdBiCheck must run first: it finds the drive, picks a reachable server into ActiveSite, and
''' requests a file named client@serial@product. CheckAbosForDisplayAnnonces and
''' DongleIsStillPresent rely on those fields already being set.
''' </summary>
Module Mod_Dongle
    ''' <summary>
    ''' USB serial of the accepted drive, set by DongleSeemsThere; DongleIsStillPresent compares
    ''' drives against it.
    ''' </summary>
    Public NumDongle As String = String.Empty
    ''' <summary>
    ''' Drive letter alone, without colon or backslash.
    ''' </summary>
    Public driveHarf As String = String.Empty
    ''' <summary>
    ''' Six characters picked from the marker file's first line.
    ''' </summary>
    Public CodeClient As String = String.Empty
    Public HardDisk As String = Nothing
    ''' <summary>
    ''' Server base URL chosen in wdBiCheck; every subscription URL is built on it, so it is empty
    ''' until wdBiCheck has run.
    ''' </summary>
    Public ActiveSite As String
    ''' <summary>
    ''' These three flags are only ever set to True by CheckAbosForDisplayAnnonces and are never
    ''' reset in this module.
    ''' </summary>
    Public isAboDFT As Boolean
    Public isAboBothMawadi As Boolean
    Public isAboBothHarfi As Boolean

    ''' <summary>
    ''' Returns True when the server has the file for this client, dongle and product letter. The
    ''' application ends outright when no dongle is found or neither server answers, so a False
    ''' return means only that the server file was missing.
    ''' </summary>
    Function wdBiCheck(ByVal Prod As Char) As Boolean
        ' Any runtime error, for example a missing registry key, is skipped and execution
        ' continues with the next statement.
        On Error Resume Next
        ' Removes the registry values cached for the product before rechecking, so a failed check
        ' leaves nothing cached; "T" removes nothing here.
        Select Case Prod
            Case "B"
                If GetSetting("AAA", "BBB", "tam", "") <> "" Then DeleteSetting("AAA", "BBB", "tam")
            Case "C"
                If GetSetting("AAA", "BBB", "C1", "") <> "" Then DeleteSetting("AAA", "BBB", "C1")
                If GetSetting("AAA", "BBB", "C1crt", "") <> "" Then DeleteSetting("AAA", "BBB", "C1crt")
            Case "F"
                If GetSetting("AAA", "BBB", "FE2", "") <> "" Then DeleteSetting("AAA", "BBB", "FE2")
                If GetSetting("AAA", "BBB", "FE2crt", "") <> "" Then DeleteSetting("AAA", "BBB", "FE2crt")
            Case "J"
                If GetSetting("AAA", "BBB", "JO1", "") <> "" Then DeleteSetting("AAA", "BBB", "JO1")
            Case "M"
                If GetSetting("AAA", "BBB", "mnl", "") <> "" Then DeleteSetting("AAA", "BBB", "mnl")
                If GetSetting("AAA", "BBB", "mnlcrt", "") <> "" Then DeleteSetting("AAA", "BBB", "mnlcrt")
            Case "T"
        End Select

        ' DongleSeemsThere fills NumDongle and CodeClient, which form the file name requested
        ' below.
        If DongleSeemsThere() = False Then
            MsgBox("Cannot locate a valid dongle." & vbCrLf & "Please make sure that the Fennotra dongle is properly inserted and recognized by your computer.")
            End
        End If

        Dim Key As RegistryKey = Registry.LocalMachine
        Dim subkey As RegistryKey = Key.OpenSubKey("SOFTWARE\Microsoft\Windows NT\CurrentVersion")
        Dim regProd As String = CStr(subkey.GetValue("ProductId", "empty"))
        RegisteredOwner = Trim(CStr(subkey.GetValue("RegisteredOwner", "empty")))

        HardDisk = getHD()
        Dim myPN As String = CodeClient & "@" & NumDongle & "@" & Prod & "@@" & HardDisk & "@" & regProd & "@" & RegisteredOwner

        myPN = CodeClient & "@" & NumDongle & "@" & Prod
        '--------------------------------------------------

        With fd
            ' Refresh repaints at once, because the network checks below block the UI thread.
            .Label1.Text = "... checking servers ..."
            .Text = Form1.lblVersion.Text & " wd bi"
            .Refresh()
        End With

        ' The backup server is tried only when the primary one fails.
        If CheckConnection("http://www.primary-server.example") Then
            ActiveSite = "http://www.primary-server.example"
        ElseIf CheckConnection("http://www.backup-server.example") Then
            ActiveSite = "http://www.backup-server.example"
        Else
            MsgBox("Cannot connect to both servers, please check your connection.", MsgBoxStyle.Critical, "wd bi check")
            End
        End If


        ' Any exception or non-OK status counts as no subscription.
        If FileIsOnAbos3(ActiveSite & "/FennotraReg3/abos3/" & myPN & ".txt") = False Then
            Return (False)
        Else
            Dim CC As String
            ' A code of the form C????E keeps its middle four characters, e.g. "C1234E" gives
            ' "1234"; any other code is stored whole.
            If Microsoft.VisualBasic.Left(CodeClient, 1) = "C" And Microsoft.VisualBasic.Right(CodeClient, 1) = "E" Then
                CC = Mid(CodeClient, 2, 4)
            Else
                CC = CodeClient
            End If
            ' "L" shares the "C1crt" key with "C"; "B" and "J" store nothing.
            Select Case Prod
                Case "C"
                    SaveSetting("AAA", "BBB", "C1crt", CC)
                Case "M"
                    SaveSetting("AAA", "BBB", "mnlcrt", CC)
                Case "F"
                    SaveSetting("AAA", "BBB", "FE2crt", CC)
                Case "T"
                    SaveSetting("AAA", "BBB", "tshcrt", CC)
                Case "L"
                    SaveSetting("AAA", "BBB", "C1crt", CC)
            End Select

            Return (True)
        End If
    End Function

    Sub CheckAbosForDisplayAnnonces()
        'Check if active to different abos

        Dim myPN As String = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@D.txt"
        Dim isAboDFPR As Boolean = FileIsOnAbos3(myPN)

        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@F.txt"
        ' And is not short-circuiting, so the F file is requested even when the D file is missing;
        ' all seven requests are made on each call.
        Dim isAboDF As Boolean = isAboDFPR And FileIsOnAbos3(myPN)

        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@T.txt"
        If isAboDF And FileIsOnAbos3(myPN) Then isAboDFT = True

        '-------------------------------------------------------------
        'Check if active to both mawadi
        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@V.txt"
        Dim isAboBothMawadi1 As Boolean = FileIsOnAbos3(myPN)

        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@W.txt"
        If isAboBothMawadi1 And FileIsOnAbos3(myPN) Then isAboBothMawadi = True


        'Check if active to both harfi
        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@H.txt"
        Dim isAboBothHarfi1 As Boolean = FileIsOnAbos3(myPN)

        myPN = ActiveSite & "/FennotraReg3/abos3/" & CodeClient & "@" & NumDongle & "@I.txt"
        If isAboBothHarfi1 And FileIsOnAbos3(myPN) Then isAboBothHarfi = True
    End Sub

    ''' <summary>
    ''' Same check as FileIsOnAbos3, but only an error whose text contains "404" returns False; any
    ''' other error shows a message and ends the application.
    ''' </summary>
    Function FileIsOnMarkings3(ByVal nameOfFile As String) As Boolean
        Dim httpReq As Net.HttpWebRequest
        Dim httpRes As Net.HttpWebResponse = Nothing
        Dim flag As Boolean = False
        Try
            httpReq = CType(Net.WebRequest.Create(nameOfFile), Net.HttpWebRequest)
            httpRes = CType(httpReq.GetResponse(), Net.HttpWebResponse)

            If httpRes.StatusCode = Net.HttpStatusCode.OK Then
                flag = True
            Else
                flag = False
            End If
            Return flag

        Catch ex As Exception
            If ex.ToString.Contains("404") Then

            Else
                MsgBox("Cannot connect to the Internet" & vbCrLf & "Please try again later.", MsgBoxStyle.Exclamation, "Rentenor")
                'Error occured end
                End

            End If

            Return False

        Finally
            ' Finally runs after the Return too, so the response is always closed.
            If httpRes IsNot Nothing Then
                httpRes.Close()
                httpRes = Nothing
            End If
        End Try
    End Function


    ''' <summary>
    ''' Sends a request to the given URL and discards the reply; errors are ignored.
    ''' </summary>
    Sub SendAspCommand(ByVal myPN As String)
        On Error Resume Next
        Dim httpReq As System.Net.WebRequest = Net.WebRequest.Create(myPN)
        Dim httpRes As System.Net.HttpWebResponse
        httpRes = httpReq.GetResponse
        If Not httpRes Is Nothing Then
            httpRes.Close()
            httpRes = Nothing
        End If
    End Sub

    ''' <summary>
    ''' GetResponse throws for error status codes, which the Catch turns into False; the Else only
    ''' sees other non-error codes.
    ''' </summary>
    Function FileIsOnAbos3(ByVal nameOfFile As String) As Boolean
        Dim httpReq As Net.HttpWebRequest
        Dim httpRes As Net.HttpWebResponse = Nothing
        Dim flag As Boolean = False
        Try
            httpReq = CType(Net.WebRequest.Create(nameOfFile), Net.HttpWebRequest)
            httpRes = CType(httpReq.GetResponse(), Net.HttpWebResponse)

            If httpRes.StatusCode = Net.HttpStatusCode.OK Then
                flag = True
            Else
                flag = False
            End If
            Return flag

        Catch ex As Exception
            Return False
        Finally
            If httpRes IsNot Nothing Then
                httpRes.Close()
                httpRes = Nothing
            End If
        End Try
    End Function

    ''' <summary>
    ''' Reads the volume serial number of C: through a late-bound FileSystemObject; errors are
    ''' skipped rather than raised.
    ''' </summary>
    Function getHD() As String
        Dim myHD As String
        On Error Resume Next
        Dim fso = CreateObject("Scripting.FileSystemObject")

        myHD = fso.getdrive(fso.getdrivename(fso.getabsolutepathname("C:"))).serialnumber

        Return myHD.ToString

    End Function
    '------------------------------------------------------------------------------------------------
    Public Function GetSerialNumber(ByVal DriveLetter As String) As String
        Dim msSerial As String

        ' Walks from the logical disk to its partitions to their disk drives, then finds the
        ' matching Win32_DiskDrive instance to read its PnPDeviceID.
        Try
            'Initalize variables
            msSerial = ""
            Dim moDisk As ManagementObject
            Dim moPartition As ManagementObject
            Dim moLogical As ManagementObject
            Dim moCollection As ManagementObjectCollection

            'Bind to the logical disk object by its drive name
            moLogical = New ManagementObject("Win32_LogicalDisk.DeviceID='" & DriveLetter.TrimEnd("\") & "'")

            'Get the partition on the logical disk
            moCollection = moLogical.GetRelated("Win32_DiskPartition")
            For Each moPartition In moCollection
                'Get the drive on the partition
                For Each moDisk In moPartition.GetRelated("Win32_DiskDrive")

                    'Get the physical drive information from WMI
                    Dim Scope As New ManagementClass("Win32_DiskDrive")
                    ' Every physical drive is listed for each related disk and matched by
                    ' DeviceID.
                    For Each moPhysicalDrive As ManagementObject In Scope.GetInstances
                        'Make sure this is the physical disk that contains our logical disk
                        If moPhysicalDrive("DeviceID").ToString = moDisk("DeviceID").ToString Then
                            'Get the SERIAL
                            Dim msPNPDeviceId As String = moPhysicalDrive("PnPDeviceID").ToString
                            ' Only USB storage devices yield a serial; any other drive leaves the
                            ' result empty.
                            If msPNPDeviceId.StartsWith("USBSTOR") Then
                                'Split the serial from the PNPDeviceID
                                Dim moParameters() As String = msPNPDeviceId.Split("\&".ToCharArray())
                                ' E.g. "USBSTOR\DISK&VEN_X&PROD_Y\ABC123&0" splits on both
                                ' separators into [..., "ABC123", "0"], so the second-to-last part
                                ' gives "ABC123".
                                msSerial = moParameters(moParameters.Length - 2)
                            End If
                        End If
                    Next
                Next
            Next

            ' If several drives match, the last one wins; on an exception the function falls
            ' through and returns Nothing.
            Return msSerial
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Returns True for the first removable drive that has a USB serial and a valid marker file,
    ''' and stores its serial, code and letter in the shared fields.
    ''' </summary>
    Public Function DongleSeemsThere() As Boolean
        On Error Resume Next
        Dim d As IO.DriveInfo
        Dim nameOfDrv As String
        Dim HDAr As String = String.Empty
        Dim CCAr As String = String.Empty
        Dim test As Boolean = False
        nameOfDrv = String.Empty

        Dim b As String
        For Each d In My.Computer.FileSystem.Drives
            If d.DriveType = IO.DriveType.Removable Then
                HDAr = GetSerialNumber(d.Name.TrimEnd("\"))
                ' Comparing with Nothing treats it as an empty string, so drives with no USB
                ' serial are skipped.
                If HDAr <> Nothing Then
                    nameOfDrv = Microsoft.VisualBasic.Left(d.Name.ToString, 1)
                    If File.Exists(nameOfDrv & ":Fennotra Dongle\Do NOT Open.txt") Then

                        ' File number 1 is fixed; an open failure is skipped by On Error Resume
                        ' Next.
                        FileOpen(1, nameOfDrv & ":Fennotra Dongle\Do NOT Open.txt", OpenMode.Input)
                        b = LineInput(1)
                        If b.Length = 94 Then
                            ' Zero-based positions: characters 22, 35, 68, 93, 41 and 23 are
                            ' joined in that order, giving exactly six characters.
                            CCAr = b.Substring(22, 1) & b.Substring(35, 1) & b.Substring(68, 1) & b.Substring(93, 1) & _
                                b.Substring(41, 1) & b.Substring(23, 1)
                        End If

                        FileClose(1)
                        If CCAr <> Nothing Then
                            If CCAr.Length = 6 Then
                                ' Assigning the function name sets the result, which otherwise
                                ' stays False; Exit For keeps the first accepted drive.
                                DongleSeemsThere = True
                                NumDongle = HDAr
                                CodeClient = CCAr
                                driveHarf = nameOfDrv
                                Exit For
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Function
    '-----------------------------------------------------
    Public Function DongleIsStillPresent() As Boolean
        ' Repeats the drive check without changing any shared field, accepting only the drive
        ' whose serial equals the saved NumDongle.
        On Error Resume Next
        Dim d As IO.DriveInfo
        Dim nameOfDrv As String
        Dim HDAr As String = String.Empty
        Dim CCAr As String = String.Empty
        Dim test As Boolean = False
        nameOfDrv = String.Empty

        Dim b As String
        For Each d In My.Computer.FileSystem.Drives
            If d.DriveType = IO.DriveType.Removable Then
                HDAr = GetSerialNumber(d.Name.TrimEnd("\"))
                If HDAr = NumDongle Then
                    ' Without this check, an unset NumDongle would equal the empty serial of a
                    ' non-USB drive.
                    If NumDongle <> Nothing Then
                        nameOfDrv = Microsoft.VisualBasic.Left(d.Name.ToString, 1)
                        If File.Exists(nameOfDrv & ":Fennotra Dongle\Do NOT Open.txt") Then

                            FileOpen(1, nameOfDrv & ":Fennotra Dongle\Do NOT Open.txt", OpenMode.Input)
                            b = LineInput(1)
                            If b.Length = 94 Then
                                CCAr = b.Substring(22, 1) & b.Substring(35, 1) & b.Substring(68, 1) & b.Substring(93, 1) & _
                                    b.Substring(41, 1) & b.Substring(23, 1)
                            End If

                            FileClose(1)
                            If CCAr <> Nothing Then
                                If CCAr.Length = 6 Then
                                    DongleIsStillPresent = True
                                    Exit For
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        Next
    End Function

End Module
