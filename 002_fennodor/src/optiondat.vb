''' <summary>
''' One record of the options file: the general options, the Catalog Export and Gossamer layouts
''' and the two filter lists, as frmoption.new_data fills it. Flags are "Ja"/"Nein", numbers are
''' digit strings, usr_export is the chosen submission layout (1 to 6).
''' </summary>
Public Class optiondat
    Public indjahr As String
    Public jahractiv As String
    Public datpfad As String
    Public idatex As String
    Public idatdom As String
    Public iquery As String
    Public ispez As String
    Public icgi As String
    Public iallurl As String
    Public irobot As String
    Public itimeout As String
    Public iwtime As String
    Public iuagent As String
    Public iupd As String
    Public imaxurl As String
    Public imaxside As String
    Public imaxdat As String
    Public ititel As String
    Public ides As String
    Public idate As String
    Public ikeyw As String
    Public ikanz As String
    Public curl As String
    Public cverb As String
    Public ctitel As String
    Public ctimax As String
    Public cdeslit As String
    Public cdeslitmax As String
    Public cdes As String
    Public cdesmax As String
    Public ckeyw As String
    Public ckeywmax As String
    Public ccatkz As String
    Public cxdate As String
    Public cname As String
    Public cemail As String
    Public cwtime As String
    Public ceinturl As String
    Public fikeyword() As String
    Public fidomain() As String
    Public usr_export As Integer
    Public cGoosTitle As String
    Public cGoosTitle_Maxc As String
    Public cGoosUrl As String
    Public cGoosCat As String
    Public cGoosDesc As String
    Public cGoosDesc_Maxc As String
    Public cGoosCName As String
    Public cGoosCMail As String
    Public cGoosAdd As String
    Public cGoosA_UBG_Url As String
    Public cGoosVbz As String
    Public cGoosWaitTime As String
End Class
