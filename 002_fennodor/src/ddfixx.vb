''' <summary>
''' Parses date strings and runs a 30-day trial window recorded under the current user's registry.
''' The date helpers parse with CDate and return "" or 0 on failure instead of raising an error, so
''' callers must treat those values as "no date". FixxStart first looks for start and end dates
''' stored in the registry. If they are missing, it shows a trial dialog, checks the date read back
''' in xpTrialRegDate, and then stores today and today plus 30 days. It reports its outcome through
''' the shared variables xpStartDate, xpEndDate and xpTrialReg as well as its return value.
''' </summary>
Module ddfixx


    ''' <summary>
    ''' Returns the parsed date in the current culture's short format, or "" when CDate cannot parse
    ''' the input.
    ''' </summary>
    Public Function ptDateString(ByVal zString As String) As String
        Dim d As Date
        Dim x As String = ""
        Try
            d = CDate(zString)
            x = d.ToShortDateString.ToString
        Catch ex As Exception
            x = ""
        End Try
        Return x
    End Function

    ''' <summary>
    ''' Adds ptDays whole days to the parsed date, so a negative count moves backwards. An
    ''' unparsable ptDate gives "".
    ''' </summary>
    Public Function ptFutureDate(ByVal ptDate As String, ByVal ptDays As Integer) As String
        Dim nDateTwo As Date
        Dim bx As String = ""
        Dim depth As New TimeSpan(ptDays, 0, 0, 0)
        Try
            Dim d As Date = CDate(ptDate)
            Dim df As TimeSpan = depth
            nDateTwo = d.Add(df)
            bx = nDateTwo.ToShortDateString.ToString
        Catch ex As Exception
            bx = ""
        End Try
        Return bx
    End Function

    ''' <summary>
    ''' DateDiff counts day boundaries from StartDate to EndDate, so the result is negative when
    ''' EndDate is earlier. Bad input returns 0, the same value as two equal dates.
    ''' </summary>
    Public Function ptDayDiff(ByVal StartDate As String, ByVal EndDate As String) As Integer
        Dim dinput As Integer = 0
        Try
            Dim d As Date = CDate(StartDate)
            Dim cr As Date = CDate(EndDate)
            Dim t As String = DateDiff(DateInterval.Day, d, cr).ToString
            dinput = CType(t, Integer)
        Catch ex As Exception
            dinput = 0
        End Try
        Return dinput
    End Function

    ''' <summary>
    ''' Returns the days left from today until EndDate. It is 0 on the last day and also on bad
    ''' input, and negative once that date has passed.
    ''' </summary>
    Public Function ptTrialRest(ByVal EndDate As String) As Integer
        Dim dinput As Integer = 0
        Try
            Dim d As Date = Date.Today
            Dim cr As Date = CDate(EndDate)
            Dim t As String = DateDiff(DateInterval.Day, d, cr).ToString
            dinput = CType(t, Integer)
        Catch ex As Exception
            dinput = 0
        End Try
        Return dinput
    End Function


    ''' <summary>
    ''' Returns today's short date. On an exception it returns "error", which ptFutureDate would
    ''' then turn into "".
    ''' </summary>
    Public Function ptDateNow() As String
        Dim n As Date
        Dim ntm As String
        Try
            n = Date.Today
            ntm = Today.ToShortDateString.ToString
            Return ntm
        Catch ex As Exception
            ntm = "error"
            Return ntm
        End Try
    End Function

    Public Function ptDateNowLong() As String
        Dim n As Date
        Dim nLong As String
        Try
            n = Date.Now
            nLong = Today.ToLongDateString.ToString
            Return nLong
        Catch ex As Exception
            nLong = "error"
            Return nLong
        End Try
    End Function

    ''' <summary>
    ''' Shows the order form modally and returns only after it closes.
    ''' </summary>
    Public Sub FixxOrder()
        Dim xOrder As New FrmOrder
        xOrder.ShowDialog()
    End Sub


    Public Function FixxStart() As Boolean
        Dim xstart As Boolean = False
        Dim x1st, x2nd As String
        Dim xlnth As Integer
        Dim ntime, ptime As String
        ptime = ptDateNow()
        ' Both dates come from the same "today" string, so the stored start and end are exactly 30
        ' days apart.
        ntime = ptFutureDate(ptime, 30)
        xlnth = 1
        Try
            Dim regRSA As Microsoft.Win32.RegistryKey
            ' A missing key makes OpenSubKey return Nothing, so GetValue throws and control
            ' reaches the catch, which marks that no trial is stored.
            regRSA = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("xpwinstart")
            x1st = Trim(regRSA.GetValue("xpwinone"))
            regRSA = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("xpwinend")
            x2nd = Trim(regRSA.GetValue("xpwintwo"))
        Catch ex As Exception
            xlnth = 0
            xpStartDate = ""
            xpEndDate = ""
            xstart = False
        End Try
        ' Stored dates are accepted as they are, and the end date is not compared with today here.
        If xlnth = 1 Then
            xpStartDate = x1st
            xpEndDate = x2nd
            xstart = True
        Else
            Try
                Dim trial As New frmTrialreg
                ' Cleared before the dialog so that only the dialog can leave it True.
                xpTrialReg = False
                trial.ShowDialog()
                If xpTrialReg = False Then
                    xpStartDate = ""
                    xpEndDate = ""
                    xstart = False
                    xpTrialReg = False
                    Return xstart
                End If

                ' Counts days from xpTrialRegDate to today. Only 0 to 2 is accepted, so the
                ' registration date may be at most two days in the past and never in the future.
                ' An answer that is not a date is refused.
                Dim dbase As Integer = ptDayDiff(xpTrialRegDate, ptime)
                If dbase < 0 Or xpTrialRegDate = "" Then
                    xpStartDate = ""
                    xpEndDate = ""
                    xstart = False
                    xpTrialReg = False
                ElseIf dbase > 2 Then
                    xpStartDate = ""
                    xpEndDate = ""
                    xstart = False
                    xpTrialReg = False
                End If


                If xpTrialReg = True Then
                    Dim regRSA As Microsoft.Win32.RegistryKey
                    ' CreateSubKey opens or creates each key, so the OpenSubKey calls succeed on
                    ' the next start.
                    regRSA = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("xpwinstart")
                    regRSA.SetValue("xpwinone", ptime)

                    regRSA = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("xpwinend")
                    regRSA.SetValue("xpwintwo", ntime)
                    xpStartDate = ptime
                    xpEndDate = ntime

                    xstart = True
                    MsgBox("trial one activated")
                Else
                    xpStartDate = ""
                    xpEndDate = ""
                    xstart = False
                End If
            Catch ex As Exception
                ' Any failure in the dialog or the registry returns False, and the shared
                ' variables keep whatever values they last held.
                xstart = False
            End Try
        End If
        Return xstart
    End Function

End Module
