Imports System
Imports System.IO
Imports System.Text
Imports System.Net

''' <summary>
''' Checks a server for a newer version of the installed program and, if the user agrees, downloads
''' the update files, moves them into the installation folder and restarts the program. Load reads
''' the installed version into instVersion, and the Start button posts to a version script and
''' compares the reply with that value. If the server is newer and the user agrees, the file
''' updatelist.txt is downloaded into datei_update and its lines are read into uPListInhalt. Every
''' listed file is then downloaded to the same folder and, only after all downloads succeed, moved
''' into instpfad by extension. Each step is logged in LBx, and the Exit button starts the program
''' without updating.
''' </summary>
Public Class frmupdate 'Deklaration Frm'
    ''' <summary>
    ''' Set once in Load from ptFileVersion and read only by the Start handler's comparison.
    ''' </summary>
    Dim instVersion As String
    ''' <summary>
    ''' Filled by UpListe_Array and then read, in the same order, by both UpList_Abarbeiten and
    ''' UpFiles_Distribute, so the downloaded and moved files are exactly the listed ones.
    ''' </summary>
    Dim uPListInhalt As ArrayList

    Private Sub frmupdate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tResStr As String
        uPListInhalt = New ArrayList()
        ' Labels and buttons get their localized texts before the first log line is written.
        Language_Update()
        tResStr = ResString("2100", Select_Language)
        instVersion = ptFileVersion(instpfad & "\" & "fennodor.exe")
        LBx.Items.Add(" " & tResStr & " " & instVersion)
        ' Selecting the last entry scrolls LBx to the newest message; the same pattern follows
        ' every log line in this form.
        If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1
    End Sub

    Private Sub BtnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnExit.Click
        Dim instExe As String
        instExe = IO.Path.Combine(instpfad, "fennodor.exe")
        Dim retVal As Integer
        ' fennodor takes the current directory as its program folder.
        ChDir(instpfad)
        ' The program is started without waiting for it, and the form closes straight after, so no
        ' update is attempted.
        retVal = Shell(instExe, AppWinStyle.NormalFocus)
        Me.Close()
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        Dim Datei_up As String
        Dim ob As Integer
        Dim UrlStr As String
        Dim retStart As Integer
        Dim UrlBase As String
        Dim datei_Response As WebResponse
        Dim UrlResp As String
        Dim tResStr As String
        Dim vServer As Version = Nothing
        Dim vLocal As Version = Nothing
        Dim bNeuer As Boolean
        ' The whole check runs only when CheckConn.IsConnected is True; otherwise only an error
        ' message is shown.
        If CheckConn.IsConnected = True Then
            Datei_up = IO.Path.Combine(instpfad, "fennodor.exe")
            UrlStr = "http://download.example/vz/p1/e1/cpt/fennodor/jeanieversion.php"
            UrlBase = "http://download.example/vz/p1/e1/cpt/fennodor/"
            Try
                Dim objRequest As WebRequest
                Dim objStream As Stream
                Dim objRead As StreamReader
                Dim objEncoding As Encoding
                objRequest = WebRequest.Create(UrlStr)
                ' The version script is called with an empty POST body, and its whole reply is
                ' read as text and used as the server version.
                objRequest.Method = "POST"
                objRequest.ContentType = "text/html; charset=ISO-8859-1"
                objRequest.ContentLength = 0
                datei_Response = objRequest.GetResponse()
                objStream = datei_Response.GetResponseStream()
                objEncoding = Encoding.Default
                objRead = New StreamReader(objStream, objEncoding)
                UrlResp = objRead.ReadToEnd()
                objRead.Close()
            Catch ex As Exception
                tResStr = ResString("2101", Select_Language)
                tResStr = tResStr & ResString("2102", Select_Language)
                MsgBox(tResStr, MsgBoxStyle.Critical)
                BtnExit.Focus()
                If datei_Response IsNot Nothing Then datei_Response.Close()
                Exit Sub
            Finally
                If datei_Response IsNot Nothing Then
                    datei_Response.Close()
                End If
            End Try
            If datei_Response IsNot Nothing Then datei_Response.Close()
            tResStr = ResString("2123", Select_Language)
            ' The reply is logged trimmed, so trailing line breaks from the script do not reach
            ' the list or the comparison.
            LBx.Items.Add(" " & tResStr & "            : " & Trim(UrlResp))
            If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
            ' Versions are compared part by part as numbers (10 is newer than 9); text that is no
            ' version is compared as text.
            If Version.TryParse(Trim(UrlResp), vServer) And Version.TryParse(Trim(instVersion), vLocal) Then
                bNeuer = vServer > vLocal
            Else
                ' In the text fallback, "2.0b" against "1.9" counts as newer because '2' sorts
                ' after '1', but "1.10x" against "1.9" does not, because '1' sorts before '9' at
                ' the third character.
                bNeuer = Trim(UrlResp) > Trim(instVersion)
            End If
            If bNeuer Then
                tResStr = ResString("2103", Select_Language)
                LBx.Items.Add(" " & tResStr)
                If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                ' Start is disabled once a result is known, here and in the not-newer branch, so
                ' the check cannot be run twice from this form.
                BtnStart.Enabled = False
                tResStr = ResString("2104", Select_Language)
                ob = MsgBox(tResStr, MsgBoxStyle.YesNo + MsgBoxStyle.Question, "Download")
                If ob = MsgBoxResult.Yes Then
                    'Download
                    tResStr = ResString("2105", Select_Language)
                    LBx.Items.Add(" " & tResStr)
                    If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                    ' The steps are nested so each runs only if the one before returned True:
                    ' fetch the list as datei_update & "updatelist.txt" (empty suffix), read its
                    ' lines, download every listed file, then move them into place. Nothing is
                    ' moved unless every download succeeded.
                    If Uplist_Server(UrlBase, datei_update, "updatelist.txt", "", oProgress) = True Then
                        If UpListe_Array(datei_update, "updatelist.txt", uPListInhalt) = True Then
                            If UpList_Abarbeiten(UrlBase, uPListInhalt) = True Then
                                If UpFiles_Distribute(instpfad & "\", datei_update, uPListInhalt) = True Then
                                    tResStr = ResString("2106", Select_Language)
                                    MsgBox(tResStr, MsgBoxStyle.Information, "Info")
                                    ChDir(instpfad)
                                    ' After the move, the program is restarted from the
                                    ' installation folder, with the working directory set the same
                                    ' way as in BtnExit_Click.
                                    retStart = Shell(Datei_up, AppWinStyle.NormalFocus)
                                    Me.Close()
                                Else
                                    tResStr = ResString("2107", Select_Language)
                                    MsgBox(tResStr, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Error")
                                    ' A failure while moving quits the whole application rather
                                    ' than returning to the form; files moved before the failing
                                    ' one stay in place.
                                    Application.Exit()
                                End If
                            Else
                                tResStr = ResString("2109", Select_Language)
                                LBx.Items.Add(" " & tResStr)
                                If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                                tResStr = ResString("2110", Select_Language)
                                MsgBox(tResStr, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Error")
                                BtnExit.Focus()

                            End If

                        Else
                            tResStr = ResString("2111", Select_Language)
                            LBx.Items.Add(" " & tResStr)
                            If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                            tResStr = ResString("2110", Select_Language)
                            MsgBox(tResStr, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Error")
                            BtnExit.Focus()
                        End If
                    Else
                        tResStr = ResString("2111", Select_Language)
                        LBx.Items.Add(" " & tResStr)
                        If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                        tResStr = ResString("2110", Select_Language)
                        MsgBox(tResStr, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Error")
                        BtnExit.Focus()
                    End If
                Else
                    ' Answering No closes the form without starting the program.
                    Me.Close()
                End If
            Else
                tResStr = ResString("2112", Select_Language)
                LBx.Items.Add(" " & tResStr)
                If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung
                BtnStart.Enabled = False
                BtnExit.Focus()
            End If
        Else
            tResStr = ResString("2113", Select_Language)
            MsgBox(tResStr, MsgBoxStyle.Critical + MsgBoxStyle.OkCancel, "Error")
            BtnExit.Focus()
        End If
        Exit Sub
    End Sub

    ''' <summary>
    ''' Downloads fUrl &amp; fName into fPfad &amp; fName &amp; fPrefix, showing progress in the
    ''' given bar and in Lbl_3, and returns False after showing the error on any failure. fPfad must
    ''' end with a path separator, because the parts are joined by plain concatenation.
    ''' </summary>
    Private Function Uplist_Server(ByVal fUrl As String, ByVal fPfad As String, ByVal fName As String, _
    ByVal fPrefix As String, ByVal fProgress As ProgressBar) As Boolean
        ' Indices 0 to 999 make a 1000-byte buffer, matching the count passed to Read.
        Dim readBytes(999) As Byte
        Dim bytes As Integer
        Dim destFile As String
        Dim tResStr As String
        Dim fileRes As HttpWebResponse = Nothing
        Dim destStream As FileStream = Nothing
        tResStr = ResString("2114", Select_Language)
        destFile = fPfad & fName & fPrefix


        Try
            Lbl_1.Text = tResStr & " " & fName
            Lbl_2.Text = ""
            Lbl_3.Text = ""
            Lbl_4.Text = ""

            fProgress.Value = 0

            '' Initialize the Web requests and stream readers
            Dim fileReq As HttpWebRequest = DirectCast(WebRequest.Create(fUrl & fName), HttpWebRequest)
            fileRes = DirectCast(fileReq.GetResponse(), HttpWebResponse)
            ' FileMode.Create overwrites a list left from an earlier run.
            destStream = New FileStream(destFile, FileMode.Create)
            Dim responseStream As Stream = fileReq.GetResponse().GetResponseStream()

            '' This is the filesize and the progressbar's maximum value
            fProgress.Maximum = fileRes.ContentLength

            'Listbox positionierung
            LBx.Items.Add(" Downloading " & fName)
            If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung

            Do

                ' Read can return fewer than 1000 bytes; it returns 0 only at the end of the
                ' stream, and that last zero-length Write is harmless before the loop ends.
                bytes = responseStream.Read(readBytes, 0, 1000)
                destStream.Write(readBytes, 0, bytes)
                ' The value is capped because a ProgressBar throws when Value goes above Maximum:
                ' with Maximum 2500 and Value 2000, a 1000-byte read sets 2500 instead of 3000.
                If fProgress.Value + bytes <= fProgress.Maximum Then fProgress.Value += bytes Else fProgress.Value = fProgress.Maximum
                ' Sizes are shown in whole kilobytes rounded by CInt, so 3000 bytes appear as 3kb.
                Lbl_3.Text = "Downloading " & CInt((fProgress.Value / 1024)) & "kb of " &
             CInt((fileRes.ContentLength / 1024)) & "kb"
                '' Free the CPU a bit
                Application.DoEvents()

            Loop While bytes <> 0


            ' The bar is forced full at the end, covering the case where fewer bytes arrived than
            ' the reported length.
            fProgress.Value = fProgress.Maximum

            responseStream.Close()
            destStream.Close()



            Return True

        Catch ex As Exception

            ' The message is shown here, and the False result sends the caller into its error
            ' branch.
            MsgBox(Err.Description)
            ' What the download holds open is closed, so the file is not left locked.
            If destStream IsNot Nothing Then destStream.Close()
            If fileRes IsNot Nothing Then fileRes.Close()

            Return False

        End Try

    End Function

    ''' <summary>
    ''' Appends every non-blank line of UpPfad &amp; UpFile to UpListArray and returns True only if
    ''' at least one was added. A missing file, a file of blank lines or any error gives False.
    ''' Lines are stored untrimmed and appended, so the list keeps any earlier entries; the callers
    ''' trim each entry.
    ''' </summary>
    Private Function UpListe_Array(ByVal UpPfad As String, ByVal UpFile As String, ByVal UpListArray As ArrayList) As Boolean
        On Error GoTo L0
        Dim datei As String
        datei = UpPfad & UpFile
        Dim fs As FileStream
        Dim sr As StreamReader
        Dim li As String
        UpListe_Array = False
        If File.Exists(datei) = True Then
            fs = New FileStream(datei, FileMode.Open, FileAccess.ReadWrite)
            sr = New StreamReader(fs, System.Text.Encoding.Default)
            li = ""
            sr.BaseStream.Seek(0, SeekOrigin.Begin)

            While sr.Peek() > -1
                li = sr.ReadLine()
                ' Whitespace-only lines are skipped, so an empty trailing line in the list does
                ' not become a download.
                If Not Trim(li) = "" Then
                    UpListArray.Add(li)
                    UpListe_Array = True
                End If
            End While
            sr.Close()

        End If
        Exit Function
L0:
        UpListe_Array = False
    End Function


    ''' <summary>
    ''' Downloads every entry of UpArray from UpUrl into datei_update, in list order. It stops at
    ''' the first failed download and returns False, so later files are not fetched; an empty list
    ''' also returns False, because the result is set True only inside the loop.
    ''' </summary>
    Private Function UpList_Abarbeiten(ByVal UpUrl As String, ByVal UpArray As ArrayList) As Boolean
        On Error GoTo L0
        Dim Arr, erg As Integer
        Dim FileName As String
        UpList_Abarbeiten = False

        Arr = UpArray.Count
        For erg = 0 To Arr - 1
            FileName = Trim(UpArray(erg))
            If Not UpFiles_download(UpUrl, datei_update, FileName, oProgress) = True Then
                UpList_Abarbeiten = False
                Exit Function
            End If

            UpList_Abarbeiten = True
        Next
        Exit Function
L0:
        UpList_Abarbeiten = False
    End Function

    ''' <summary>
    ''' Uses the same loop as Uplist_Server, but saves dUrl &amp; filename as PcPfad &amp; filename
    ''' with no suffix, so PcPfad must also end with a separator.
    ''' </summary>
    Private Function UpFiles_download(ByVal dUrl As String, ByVal PcPfad As String, ByVal filename As String, ByVal pProgress As ProgressBar) As Boolean
        Dim readBytes(999) As Byte
        Dim bytes As Integer
        Dim destFile As String
        Dim tResStr As String
        Dim fileRes As HttpWebResponse = Nothing
        Dim destStream As FileStream = Nothing
        tResStr = ResString("2114", Select_Language)
        destFile = PcPfad & filename
        Try
            Lbl_1.Text = tResStr & " " & filename
            Lbl_2.Text = ""
            Lbl_3.Text = ""
            Lbl_4.Text = ""

            pProgress.Value = 0

            '' Initialize the Web requests and stream readers
            Dim fileReq As HttpWebRequest = DirectCast(WebRequest.Create(dUrl & filename), HttpWebRequest)
            fileRes = DirectCast(fileReq.GetResponse(), HttpWebResponse)
            destStream = New FileStream(destFile, FileMode.Create)
            Dim responseStream As Stream = fileReq.GetResponse().GetResponseStream()

            '' This is the filesize and the progressbar's maximum value
            pProgress.Maximum = fileRes.ContentLength

            'Listbox positionierung
            LBx.Items.Add(" Start Download " & filename)
            If LBx.Items.Count > 0 Then LBx.SelectedIndex = LBx.Items.Count - 1 'Listbox positionierung

            Do

                bytes = responseStream.Read(readBytes, 0, 1000)
                destStream.Write(readBytes, 0, bytes)
                If pProgress.Value + bytes <= pProgress.Maximum Then pProgress.Value += bytes Else pProgress.Value = pProgress.Maximum
                Lbl_3.Text = "Downloading " & CInt((pProgress.Value / 1024)) & "kb of " &
              CInt((fileRes.ContentLength / 1024)) & "kb"

                '' Free the CPU a bit
                Application.DoEvents()

            Loop While bytes <> 0

            pProgress.Value = pProgress.Maximum

            responseStream.Close()
            destStream.Close()

            Return True

        Catch ex As Exception

            MsgBox(Err.Description)
            ' What the download holds open is closed, so the file is not left locked.
            If destStream IsNot Nothing Then destStream.Close()
            If fileRes IsNot Nothing Then fileRes.Close()
            Return False

        End Try


    End Function


    ''' <summary>
    ''' Returns the text after the last occurrence of a string delimiter, including the delimiter
    ''' when bDelimiter is True; a non-string delimiter is taken as a character count for
    ''' Strings.Right. Any error returns an empty string.
    ''' </summary>
    Private Function RightStr(ByVal sString As Object, ByVal vDelimiter As Object, Optional ByVal bDelimiter As Boolean = False) As String
        On Error GoTo tError
        If VarType(vDelimiter) = vbString Then
            Dim lngLen As Long
            ' InStrRev finds the last delimiter, so "setup.v2.exe" with "." gives position 9, and
            ' Mid from there returns ".exe" when the delimiter is kept.
            lngLen = InStrRev(sString, vDelimiter)
            If lngLen > 0 Then
                If Not bDelimiter Then
                    ' Without the delimiter the start moves one character on, so the same name
                    ' returns "exe". A name with no delimiter leaves the result unset.
                    lngLen = lngLen + 1
                End If
                RightStr = Mid(sString, lngLen)
            End If
        Else
            Dim lngLen As Long
            ' Val turns the delimiter into a length, so 3 returns the last three characters.
            lngLen = Val(vDelimiter)
            RightStr = Strings.Right(sString, lngLen)
        End If
        Exit Function
tError:
        RightStr = ""
    End Function

    ''' <summary>
    ''' Moves every listed file from UpPfad into User_PcPfad, sending ".dat" files to its daten
    ''' subfolder and ".html" files to its help subfolder. User_PcPfad must end with a separator,
    ''' which the caller adds. The first error stops the loop, shows the message and returns False,
    ''' and files moved before it stay moved.
    ''' </summary>
    Function UpFiles_Distribute(ByVal User_PcPfad As String, ByVal UpPfad As String, ByVal UpArray As ArrayList) _
    As Boolean
        Dim Arr, erg As Integer
        Dim FileName As String
        Dim FileExt As String
        UpFiles_Distribute = False

        Arr = UpArray.Count
        Try
            For erg = 0 To Arr - 1
                FileName = Trim(UpArray(erg))
                ' The extension is taken with its dot, so "help.html" gives ".html"; a name
                ' without a dot falls to Case Else and goes to the installation folder.
                FileExt = Trim(RightStr(FileName, ".", True))
                Select Case FileExt
                    Case ".exe"
                        ' An existing target is deleted first because File.Move throws when the
                        ' destination file already exists.
                        If File.Exists(User_PcPfad & FileName) = True Then
                            File.Delete(User_PcPfad & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        End If
                    Case ".dat"
                        ' The daten subfolder must already exist, since File.Move does not create
                        ' folders.
                        If File.Exists(User_PcPfad & "daten\" & FileName) = True Then
                            File.Delete(User_PcPfad & "daten\" & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & "daten\" & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & "daten\" & FileName)
                        End If
                    Case ".html"
                        If File.Exists(User_PcPfad & "help\" & FileName) = True Then
                            File.Delete(User_PcPfad & "help\" & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & "help\" & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & "help\" & FileName)
                        End If
                    Case ".dll"
                        If File.Exists(User_PcPfad & FileName) = True Then
                            File.Delete(User_PcPfad & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        End If
                    Case ".resources"
                        If File.Exists(User_PcPfad & FileName) = True Then
                            File.Delete(User_PcPfad & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        End If
                    Case Else
                        If File.Exists(User_PcPfad & FileName) = True Then
                            File.Delete(User_PcPfad & FileName)
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        Else
                            File.Move(UpPfad & FileName, User_PcPfad & FileName)
                        End If
                End Select
            Next

            ' True is reached only after every entry has been moved.
            UpFiles_Distribute = True
        Catch ex As Exception
            UpFiles_Distribute = False
            MsgBox(Err.Description)
        End Try

    End Function

    ''' <summary>
    ''' Sets the labels' and buttons' texts from ResString in Select_Language; the download methods
    ''' later overwrite the four labels with progress text.
    ''' </summary>
    Private Sub Language_Update()
        Lbl_1.Text = ResString("2117", Select_Language)
        Lbl_2.Text = ResString("2118", Select_Language)
        Lbl_3.Text = ResString("2119", Select_Language)
        Lbl_4.Text = ResString("2120", Select_Language)
        BtnStart.Text = ResString("2121", Select_Language)
        BtnExit.Text = ResString("2122", Select_Language)

    End Sub

End Class
