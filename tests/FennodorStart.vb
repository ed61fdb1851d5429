''' <summary>
''' fennodor behind its licence check: a fresh install folder as the current directory, then what
''' main does before and after the check (its own steps var_ini, Language_Ini, cXpSubStyleIni,
''' cMyTodoVzIni, file_check), with the edition set and the trial state lifted as a passing
''' licence check sets them. A test of the trial mode sets cWinPanelPosX True afterwards.
''' </summary>
Public Module FennodorStart

    Public Function Prepare(Optional ByVal edition As Integer = 301) As String
        Dim dir = NewInstall()
        fennodor.startup.ptcResource = GetType(fennodor.frmmain).Assembly
        fennodor.startup.KeywArray_ein = New ArrayList()
        fennodor.startup.KeywArray_aus = New ArrayList()
        fennodor.startup.DomArray_aus = New ArrayList()
        fennodor.startup.Indexed_Url_list = New ArrayList()
        fennodor.startup.FrontPage_List = New ArrayList()
        fennodor.startup.CheckConn = New fennodor.CheckInternetConnection()
        fennodor.startup._OptiondatSys = New fennodor.optiondataction()
        fennodor.startup.aTimer = New Timers.Timer()
        fennodor.var_ini(fennodor.ptLicenseManager(fennodor.startup.cIsTrueCollection))
        fennodor.Language_Ini()
        fennodor.cXpSubStyleIni()
        fennodor.cMyTodoVzIni()
        Assert.True(fennodor.file_check())
        fennodor.startup.cXpColorStyle_No = edition
        fennodor.startup.cWinPanelPosX = False
        Return dir
    End Function

End Module
