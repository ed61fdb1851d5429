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

    ''' <summary>fennodor's text under key in the language chosen.</summary>
    Public Function Res(ByVal key As String) As String
        Return fennodor.ResString(key, fennodor.startup.Select_Language)
    End Function

    ''' <summary>Clicks a link label as the user does (its OnLinkClicked).</summary>
    Public Sub ClickLink(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

End Module
