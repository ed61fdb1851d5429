Option Strict Off
Option Explicit On 
Imports System.IO
Partial Public Class frmmain
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Appends one timestamped, localized line to lbx for event code ianzeige and selects it, so
	''' the list scrolls to the newest entry. iwert is used only by code 5, and iurl only by the
	''' codes that print it. Unknown codes add nothing. Any error is swallowed and the function
	''' returns Nothing.
	''' </summary>
	Public Function Status_Log_Session(ByVal ianzeige As Integer, ByVal iwert As Integer, ByVal iurl As String) As Object
		' The crawl calls this from its own thread; the window's controls are written on the window's thread.
		If InvokeRequired Then Return Invoke(New Func(Of Integer, Integer, String, Object)(AddressOf Status_Log_Session), ianzeige, iwert, iurl)
		On Error GoTo fehler
		Dim action As String
		Dim uaction As String
		
		
		
		action = ""
		
		Select Case ianzeige
			Case 1 ' Suche,gefunden 
				uaction = frmoptiondat.ResString("906", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & "  " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 2 ' Suche,nicht gefunden 
				uaction = frmoptiondat.ResString("907", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 3 ' Verbindung 
				uaction = frmoptiondat.ResString("917", Select_Language)
				Dim uaction2 As String
				uaction2 = frmoptiondat.ResString("908", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & "  " & uaction2)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 4 ' Verbindung ,erfolgt 
				uaction = frmoptiondat.ResString("909", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 5 ' Datenobjekt bekommen 
				uaction = frmoptiondat.ResString("910", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & "  " & Trim(Str(iwert)) & " Bytes")
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 6 ' Datenobjekt Fehler 
				uaction = frmoptiondat.ResString("917", Select_Language)
				Dim uaction2 As String
				uaction2 = frmoptiondat.ResString("911", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & "  " & uaction2)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 7 ' Datenobjekt erfolgt 
				uaction = frmoptiondat.ResString("912", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 8 ' Webobjekt bekommen
				uaction = frmoptiondat.ResString("913", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 9 ' Webobjekt erfolgt 
				uaction = frmoptiondat.ResString("914", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 10 ' Suche Meta-Tags 
				uaction = frmoptiondat.ResString("915", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 11 ' Frames bereinigen 
				uaction = frmoptiondat.ResString("916", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 12 ' Metaobjekt Fehler 
				uaction = frmoptiondat.ResString("917", Select_Language)
				Dim uaction2 As String
				uaction2 = frmoptiondat.ResString("918", Select_Language)
				action = frmoptiondat.SpiderTime
				lbx.Items.Add(action & "  " & uaction & "  " & uaction2)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 13 ' RobbotMetaobjekt Fehler 
				uaction = frmoptiondat.ResString("919", Select_Language)
				Dim uaction2 As String
				uaction2 = frmoptiondat.ResString("920", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & "  " & uaction2)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 14 ' Doppelter URL verhindert
				uaction = frmoptiondat.ResString("921", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 15 '  Rekursionstiefe wurde erreicht 
				uaction = frmoptiondat.ResString("922", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 16 ' keine URL in Datenobjekt gefunden 
				uaction = frmoptiondat.ResString("923", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 17 ' Maximale Seitentiefe wurde erreicht 
				uaction = frmoptiondat.ResString("924", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 18 ' Maximale Datengrösse überschritten 
				uaction = frmoptiondat.ResString("925", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 19 ' keine Index-Doc-URLs gefunden keine Verbindung zum Webdesigner !!! 
				uaction = frmoptiondat.ResString("926", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 20 'Verbindung zu Index-Filer gelöst 
				uaction = frmoptiondat.ResString("927", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 21 ' 'zur Datensatzgrenze bereinigt 
				uaction = frmoptiondat.ResString("928", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
				
			Case 22 '  Index-Filer errichtet 
				uaction = frmoptiondat.ResString("929", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
				
				
			Case 23 '  Datenbank-Index errichtet 
				uaction = frmoptiondat.ResString("930", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 24 '   Database zwischengespeichert 
				uaction = frmoptiondat.ResString("931", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 25 '  Datenbank-Index zurückgesetzt 
				uaction = frmoptiondat.ResString("932", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 26 '  Url unbekannt
				uaction = frmoptiondat.ResString("933", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 27 '  Url verboten
				uaction = frmoptiondat.ResString("11418", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 28 '  SideDomain verboten
				uaction = frmoptiondat.ResString("11420", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
				
			Case 29 '  Seite hat zuviel MetaTags Mayhemkeywords TotalKeyWords
				uaction = frmoptiondat.ResString("11422", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 30 '  URL vom robot kommt über kreis
				uaction = frmoptiondat.ResString("11426", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 31 '  Aus der Suchmashine entfernt
				uaction = frmoptiondat.ResString("952", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 32 ' Url greift auf Domains ein
				uaction = frmoptiondat.ResString("11506", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 33 ' selbe Domain mit "/"
				uaction = frmoptiondat.ResString("11507", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 34 ' meta ok
				uaction = frmoptiondat.ResString("11508", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case 35 ' Url ist im Index
				uaction = frmoptiondat.ResString("11509", Select_Language)
				action = frmoptiondat.spidertime
				lbx.Items.Add(action & "  " & uaction & " " & iurl)
				If lbx.Items.Count > 0 Then
					lbx.SelectedIndex = lbx.Items.Count - 1
				End If
			Case Else
		End Select
		Exit Function
fehler: 
	End Function
	
	''' <summary>
	''' Sets the footer panel tbarp2 to the localized text for code ianzeige. Only codes 1 and 3
	''' append iwert as a byte count. Unknown codes leave the panel unchanged, errors are swallowed,
	''' and Nothing is returned.
	''' </summary>
	Public Function Status_Fuss_Zeile(ByVal ianzeige As Integer, ByVal iwert As Integer) As Object
		If InvokeRequired Then Return Invoke(New Func(Of Integer, Integer, Object)(AddressOf Status_Fuss_Zeile), ianzeige, iwert)
		On Error GoTo fehler
		Dim iout As String
		
		Select Case ianzeige
			Case 1
				iout = frmoptiondat.ResString("934", Select_Language)
				' Str puts a leading space before non-negative numbers, so 512 shows as the text,
				' two spaces, "512 Bytes". Status_Log_Session avoids this with Trim(Str(...)).
				tbarp2.Text = iout & " " & Str(iwert) & " Bytes"
			Case 2
				iout = frmoptiondat.ResString("935", Select_Language)
				tbarp2.Text = iout
			Case 3
				iout = frmoptiondat.ResString("936", Select_Language)
				tbarp2.Text = iout & " " & Str(iwert) & " Bytes"
				
			Case 4
				iout = frmoptiondat.ResString("937", Select_Language)
				tbarp2.Text = iout
				
			Case 5
				iout = frmoptiondat.ResString("938", Select_Language)
				tbarp2.Text = iout
				
			Case 6
				iout = frmoptiondat.ResString("939", Select_Language)
				tbarp2.Text = iout
				
			Case 7
				iout = frmoptiondat.ResString("940", Select_Language)
				tbarp2.Text = iout
				
			Case 8
				iout = frmoptiondat.ResString("941", Select_Language)
				tbarp2.Text = iout
				
			Case 9
				iout = frmoptiondat.ResString("942", Select_Language)
				tbarp2.Text = iout
				
			Case 10
				iout = frmoptiondat.ResString("943", Select_Language)
				tbarp2.Text = iout
				
			Case 11
				iout = frmoptiondat.ResString("944", Select_Language)
				tbarp2.Text = iout
				
			Case 12
				iout = frmoptiondat.ResString("945", Select_Language)
				tbarp2.Text = iout
				
			Case 13
				iout = frmoptiondat.ResString("946", Select_Language)
				tbarp2.Text = iout
				
			Case 14
				iout = frmoptiondat.ResString("947", Select_Language)
				tbarp2.Text = iout
				
			Case 15
				' A single space blanks the panel.
				iout = " "
				tbarp2.Text = iout
				
			Case 16 'Meta-Tags
				iout = frmoptiondat.ResString("948", Select_Language)
				tbarp2.Text = iout
				
			Case 17 ' Doppelte Einträge verhindert
				iout = frmoptiondat.ResString("949", Select_Language)
				tbarp2.Text = iout
				
			Case 18 ' Maximale Durchlaufanzahl ereicht
				iout = frmoptiondat.ResString("950", Select_Language)
				tbarp2.Text = iout
				
			Case 19
				iout = frmoptiondat.ResString("951", Select_Language)
				tbarp2.Text = iout
				
			Case 20 ' URL unbekannt
				iout = frmoptiondat.ResString("952", Select_Language)
				tbarp2.Text = iout
				
			Case 21 ' Progarammende
				iout = frmoptiondat.ResString("953", Select_Language)
				tbarp2.Text = iout
				
			Case 22 ' Fehler beim Daten lesen
				iout = frmoptiondat.ResString("954", Select_Language)
				tbarp2.Text = iout
				
			Case 23 ' Robot geht schlafen
				iout = frmoptiondat.ResString("955", Select_Language)
				tbarp2.Text = iout
				
			Case 24 ' Abbruch  durch User
				iout = frmoptiondat.ResString("956", Select_Language)
				tbarp2.Text = iout
				
			Case 25 ' Frames bereinigen
				iout = frmoptiondat.ResString("957", Select_Language)
				tbarp2.Text = iout
				
				
			Case 26 ' bereinigt zur Maxfilesize
				iout = frmoptiondat.ResString("958", Select_Language)
				tbarp2.Text = iout
				
			Case 27 'Ausgeführte Sekunden
				iout = frmoptiondat.ResString("959", Select_Language)
				tbarp2.Text = iout
			Case 28 ' URL verboten
				iout = frmoptiondat.ResString("11417", Select_Language)
				tbarp2.Text = iout
			Case 29 ' Side domain verboten
				iout = frmoptiondat.ResString("11418", Select_Language)
				tbarp2.Text = iout
			Case 30 ' zuviel MetaTags Mayhemkeywords TotalKeyWords
				iout = frmoptiondat.ResString("11419", Select_Language)
				tbarp2.Text = iout
			Case 31 '  URL vom robot kommt über kreis
				iout = frmoptiondat.ResString("11420", Select_Language)
				tbarp2.Text = iout
			Case 32 ' front ende zuviel x url
				iout = frmoptiondat.ResString("11421", Select_Language)
				tbarp2.Text = iout
			Case 33 '  Aus der Suchmashine entfernt
				iout = frmoptiondat.ResString("11422", Select_Language)
				tbarp2.Text = iout
			Case 34 '  ENDE erreicht
				iout = frmoptiondat.ResString("11423", Select_Language)
				tbarp2.Text = iout
			Case 35
				iout = frmoptiondat.ResString("11424", Select_Language)
				tbarp2.Text = iout
			Case 36
				iout = frmoptiondat.ResString("11425", Select_Language)
				tbarp2.Text = iout
			Case 37
				iout = frmoptiondat.ResString("11506", Select_Language)
				tbarp2.Text = iout
			Case 38
				iout = frmoptiondat.ResString("11507", Select_Language)
				tbarp2.Text = iout
				
				
			Case Else
		End Select
		Exit Function
fehler: 
		
	End Function
	Public Sub cCrawlPages()
		Dim abgezogen As String
		Dim metaOk As Boolean
		Dim StartP As Integer
		Dim notRead As Boolean
		Dim webRequest As System.Net.HttpWebRequest
		Dim webResponse As System.Net.WebResponse
		Dim sDom As String
		Dim pageText As String
		Dim catNo As String
		abgezogen = ""
		pageText = ""
		catNo = ""
        
		' A user agent that is already set is kept. The default is filled in only when the value
		' is blank.
		If Trim(v_GBTxagent) = "" Then
			v_GBTxagent = frmoptiondat.cStrGo("enTS4R+q154dLECUGJQbS23EXGmxK7TP/FsZ61duD+xzFWV0FLF00H3g940ISLE/9T6jOJ3zWceN9mP0n5hUPcQSF5IQMul3")
		End If
		
		vor_eintrag_url = frmoptiondat.cStrGo("kW3R4Nj547k=")
		azBytesRead = 0
		notRead = False
		StartP = 0
        
        
		'URL die gelesen werden sollen
		todogo.TrimToSize()
		' With an empty queue the sub returns here, before the Go/Stop links are reset and before
		' myende runs.
		If todogo.Count > 0 Then
			prgStop = False
		Else
			prgStop = True
			Exit Sub
		End If
		
        
        
		Do Until prgStop = True
			
			abgezogen = todogo(StartP)
			
			If frmoptiondat.ptCheck_Url(abgezogen, False) = False Then
				Status_Log_Session(31, 0, abgezogen) 'Url entfernt
				Status_Fuss_Zeile(20, 0)
				abgezogen = ""
			ElseIf (Control_Index_url(abgezogen) = True) Then
				Status_Log_Session(32, 0, abgezogen) 'Url entfernt
				Status_Fuss_Zeile(37, 0)
				abgezogen = ""
			End If
			
			' Any rejecting check above blanks abgezogen, so each later step runs only while it
			' still holds an address.
			If Trim(abgezogen) <> "" Then
				If SideDom_Filter(abgezogen) = False Then
					Status_Log_Session(26, 0, abgezogen) 'Url unkown
					abgezogen = ""
				End If
			End If
			
			If Trim(abgezogen) <> "" Then
				action_url = hole_url(abgezogen)
                
				sDom = cExtrDom(action_url)
                
                
                
                
				Try
					
                    
					Status_Log_Session(1, 0, abgezogen)
					Status_Log_Session(10, 0, abgezogen)
					Status_Fuss_Zeile(4, 0)
					
					webRequest = CType(System.Net.WebRequest.Create(abgezogen), System.Net.HttpWebRequest)
					webRequest.UserAgent = v_GBTxagent
					webRequest.Method = "GET"
					' HttpWebRequest.Timeout is in milliseconds.
					webRequest.Timeout = action_timout
					
					webResponse = webRequest.GetResponse
                    
                    
					Status_Log_Session(4, 0, abgezogen)
					Status_Fuss_Zeile(5, 0)
					
					ProgressBarinPercent(abgezogen, pbar)
					
					Status_Fuss_Zeile(4, 0)
					
					If iCheck = False Then
						
						' Encoding.Default is the system ANSI code page, so the page body is
						' decoded with it regardless of any charset the server sends.
						Dim sr As StreamReader = New StreamReader(webResponse.GetResponseStream, System.Text.Encoding.Default)
						
						pageText = sr.ReadToEnd
						
						Status_Log_Session(5, azBytesRead, "")
						Status_Fuss_Zeile(1, azBytesRead)
						sr.Close()
						webResponse.Close()
						' azBytesRead is a running total that ProgressBarinPercent only adds to.
						' It is reset before the next address so the size limit does not count
						' earlier pages.
						azBytesRead = 0
						notRead = False
					Else
						' notRead marks a page that was not read, so the meta checks, indexing and
						' link following below are skipped for it.
						notRead = True
						
						Status_Log_Session(6, 0, "")
						Status_Fuss_Zeile(2, 0)
						pageText = ""
						azBytesRead = 0
						' ProgressBarinPercent only ever sets iCheck to True, so it has to be
						' cleared here or every later page would be treated as oversized too.
						iCheck = False
						webResponse.Close()
						webResponse = Nothing
						webRequest = Nothing
					End If
                    
                    
                    
				Catch excpt As Exception When Not TypeOf excpt Is System.Threading.ThreadAbortException
					' Any failure in the request, the size count or the read lands here (not Stop,
					' which ends this thread). Setting notRead sends the page to the branch that skips
					' parsing, which counts it as failed.
					Status_Log_Session(3, 0, "")
					Status_Fuss_Zeile(4, 0)
					PbarZeigen(pbar, 0)
					pageText = ""
					webRequest = Nothing
					notRead = True
				Finally
					' What the page holds is closed, also when Stop aborts the thread.
					If webResponse IsNot Nothing Then webResponse.Close()
				End Try
				
				If notRead = False Then
					
                    
					' A page is a candidate for the index only if it carries meta tags (either
					' check) and then passes SideKeyw_Filter. Failing the keyword filter overrides
					' a meta match.
					If find_meta(pageText) = True Then
						Status_Log_Session(34, 0, abgezogen)
						metaOk = True
					ElseIf find_meta_dc(pageText) = True Then 
						Status_Log_Session(34, 0, abgezogen)
						metaOk = True
					Else
						metaOk = False
					End If
					
					
                    
					If SideKeyw_Filter(pageText) = False Then
						Status_Log_Session(26, 0, abgezogen)
						metaOk = False
					End If
					
					Zaehle_Visited_Hoch()
					
                    
					If metaOk = True Then
						variablen_bereinigen()
						v_caeinturl = Trim(abgezogen)
						If cXpColorStyle_No = cXpColorStyle_Bottom Or cXpColorStyle_No = cXpColorStyle_Right Then
							If cXPFind = True Then
								cEmailSearch(pageText, abgezogen, sDom)
							End If
						End If
                        
                        
						catNo = save_catalog()
                        
						If catNo <> "" Then
                            
                            
                            
							Status_Log_Session(35, 0, abgezogen)
                            
							save_indexed_url(abgezogen)
							v_caeinturl = abgezogen
							save_indexd()
							Zaehle_Indexed_Hoch()
                            
							save_Sidecat(catNo)
							Zaehle_Total_Hoch()
						End If
						' The page is done, also when the catalogue holds it already.
						Zaehle_Todo_Runter()
						action_vari_leeren()
						catNo = ""
                        
                        
					Else
						Status_Log_Session(33, 0, abgezogen)
						Status_Fuss_Zeile(38, 0)
						Zaehle_Failed_Hoch()
						
						Zaehle_Todo_Runter()
						
					End If
					
					
                    
                    
                    
					' Links are followed for any page that was read within the size limit, whether
					' or not it was indexed.
					If v_CBoxurl = "Ja" Then
                        
						cFollowLinks(pageText)
						suche_link_frames(pageText)
                        
					End If
					
                    
					
                    
				Else
					notRead = False
					Zaehle_Failed_Hoch()
					
					Zaehle_Todo_Runter()
					
				End If
				
                
                
				azBytesRead = 0
				action_url = ""
			Else
				Zaehle_Todo_Runter()
			End If
			
			metaOk = False
			StartP = StartP + 1
            
			' This is checked after every queue entry, including ones that were skipped.
			If cWinPanelPosX = True Then
				If indexz >= cWinPanelPosLeft Then
					Invoke(New MethodInvoker(AddressOf TrialLimitMeldung))
					prgStop = True
					Exit Do
				End If
			End If
			' Stop (myende) may have written the list back meanwhile (Mono's Abort can come late):
			' then this entry stays in it.
			If prgStop Then Exit Do
			_akt_rec_doto = _akt_rec_doto + 1
			If StartP > todogo.Count - 1 Then
				prgStop = True
				Exit Do
			End If
		Loop 
		
		action_url = ""
		' Restores the buttons for a new run, whichever way the loop ended (on the window's thread,
		' where myende also ends this thread).
		Invoke(New MethodInvoker(AddressOf CrawlEnde))


	End Sub

	''' <summary>The trial limit's message, on the window's thread.</summary>
	Private Sub TrialLimitMeldung()
		MsgBox(frmoptiondat.ResString(frmoptiondat.cStrGo("8MsMf3yUV6U="), Select_Language), MsgBoxStyle.Information, frmoptiondat.ResString(frmoptiondat.cStrGo("0IU4E/+aghI="), Select_Language))
	End Sub

	''' <summary>Restores the buttons for a new run, on the window's thread, and ends the crawl unless Stop has ended it.</summary>
	Private Sub CrawlEnde()
		XpLink_Go.Enabled = True
		XpLink_Stop.Enabled = False
        'Aktion beenden
        If Spider_start_aktiv Then myende()
	End Sub
	
	''' <summary>
	''' Fetches sURL through its own request, separate from the response cCrawlPages already holds. It
	''' only counts bytes into azBytesRead and moves the bar. The caller must reset azBytesRead to 0
	''' first, since this only adds to it. Any error returns Nothing with no message, leaving
	''' iCheck as it was; the stream is closed on every way out, also when Stop aborts the thread.
	''' </summary>
	Public Function ProgressBarinPercent(ByVal sURL As String, ByVal pProgress As System.Windows.Forms.ProgressBar) As Object
        Dim iBytes As Integer
        Dim buffer(512) As Byte
        Dim strmToRead As Stream
        Try
        Dim webrequest As System.Net.WebRequest = System.Net.WebRequest.Create(sURL)
        strmToRead = webrequest.GetResponse().GetResponseStream()
        Do
            ' Read returns 0 only at end of stream, which ends the loop. The buffer holds 513
            ' bytes, but at most 512 are requested.
            iBytes = strmToRead.Read(buffer, 0, 512)

            azBytesRead = azBytesRead + iBytes

            If maxFileKb > 0 Then

                ' maxFileKb is compared with the raw byte total in azBytesRead, not a kilobyte
                ' count, and a value of 0 or less turns the limit off. Once it is exceeded, iBytes
                ' is forced to 0 so the loop ends after this chunk, and iCheck tells cCrawlPages to drop
                ' the page.
                If azBytesRead > maxFileKb Then
                    iBytes = 0
                    iCheck = True
                End If
            End If

            Status_Fuss_Zeile(1, azBytesRead)

            PbarZeigen(pProgress, pProgress.Value + iBytes)

        Loop While Not iBytes = 0
        If iCheck = True Then
            Status_Fuss_Zeile(2, 0) 'Fehler
        Else
            Status_Fuss_Zeile(1, iBytes) 'ende
        End If

        ' The bar is cleared so the next page starts from zero.
        PbarZeigen(pProgress, 0)

        Catch
        Finally
            If strmToRead IsNot Nothing Then strmToRead.Close()
        End Try
    End Function

    ''' <summary>
    ''' Shows wert bytes on the bar, on the window's thread. The bar uses a fixed scale of 80000
    ''' bytes; larger pages just leave it full.
    ''' </summary>
    Private Sub PbarZeigen(ByVal pProgress As ProgressBar, ByVal wert As Integer)
        If InvokeRequired Then
            Invoke(New Action(Of ProgressBar, Integer)(AddressOf PbarZeigen), pProgress, wert)
            Exit Sub
        End If
        pProgress.Maximum = 80000
        pProgress.Value = Math.Min(wert, pProgress.Maximum)
        pProgress.Refresh()
    End Sub
End Class
