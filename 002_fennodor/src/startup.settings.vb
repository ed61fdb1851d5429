Partial Module startup

    ' Submission layouts of the options dialog (MyEngines wait time, PowerSeek, IndexU, EasyLink).
    ' option_ini reads them from their files in the data folder; the dialog writes them there.
    Public v_cEngWaitTime As String

    ''' <summary>
    ''' Declared with no initial value, so each of these stays Nothing until option_ini or the
    ''' options dialog sets it.
    ''' </summary>
    Public cPs_GoUrl As String
    Public cPs_Verbz As String
    Public cPs_Title As String
    Public cPs_Title_Maxz As String
    Public cPs_Description As String
    Public cPs_Description_Maxz As String
    Public cPs_Keywords As String
    Public cPs_Keywords_Maxz As String
    Public cPs_Category As String
    Public cPs_Pass_1 As String
    Public cPs_Name As String
    Public cPs_Email As String
    Public cPs_Eintrurl As String
    Public cPs_Reserve_1 As String
    Public cPs_Reserve_2 As String
    Public cPs_Hidden As String
    Public cPS_Mailing As String
    Public cPs_Wait As String

    ''' <summary>
    ''' User_Export 5 picks this layout. _GoUrl opens the request and _Verbz joins each further
    ''' field to it. A field that is empty or reads nothing or Nothing is left out. _Maxz cuts the
    ''' record text, so a description max of 8 turns Alpha description into description=Alpha+de.
    ''' _Name and _Email go out as they stand, _Eintrurl gets the record's address URL-encoded, and
    ''' _Category gives way to the record's own category where it has one.
    ''' </summary>
    Public cIu_GoUrl As String
    Public cIu_Verbz As String
    Public cIu_Title As String
    Public cIu_Title_Maxz As String
    Public cIu_Description As String
    Public cIu_Description_Maxz As String
    Public cIu_Keywords As String
    Public cIu_Keywords_Maxz As String
    Public cIu_Category As String
    Public cIu_Op_1_Category As String
    Public cIu_Op_2_Category As String
    Public cIu_Name As String
    Public cIu_Email As String
    Public cIu_address As String
    Public cIu_Eintrurl As String
    Public cIu_City As String
    Public cIu_DownLoadUrl As String
    Public cIu_Hidden As String
    Public cIu_Wait As String

    ''' <summary>
    ''' Numbers such as _Title_Maxz and _Wait are held as digit strings, like the numeric fields of
    ''' optiondat.
    ''' </summary>
    Public cEy_GoUrl As String
    Public cEy_Verbz As String
    Public cEy_Title As String
    Public cEy_Title_Maxz As String
    Public cEy_Description As String
    Public cEy_Description_Maxz As String
    Public cEy_Keywords As String
    Public cEy_Keywords_MaxAnz As String
    Public cEy_Category As String
    Public cEy_Import_Key As String
    Public cEy_Land As String
    Public cEy_Email As String
    Public cEy_Eintrurl As String
    Public cEy_PassWord As String
    Public cEy_Wait As String

    ' Preset sources of the layout context menus (StrFromRes), files in the program folder.
    Public cResFileEng As String = "myengines.res"
    Public cResFileIu As String = "indexu.res"
    Public cResFileEy As String = "easylink.res"

End Module
