Partial Module startup

    ''' <summary>Border colour of the XP colour scheme (cXpSubStyleIni); the start ends where it is empty.</summary>
    Public cBorderColorFg As String = ""

    ''' <summary>Start and end of the trial as FixxStart read or wrote them (short dates).</summary>
    Public xpStartDate As String = ""
    Public xpEndDate As String = ""
    ''' <summary>The trial server accepted the trial registration, and the date it answered ("" if not a date).</summary>
    Public xpTrialReg As Boolean = False
    Public xpTrialRegDate As String = ""

End Module
