Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Threading
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Module WorldTaekwondoWebserver
	Public Sub WTConnectionDetail()
		Dim Port As String
		Dim Webserv As Webserver.SimpleWebServer
		Dim ReturnString As String

		ReturnString = ""
		Try
			' The default port is 8085. A stored value of "0" turns the listener off completely,
			' so neither queue is ever filled and both worker loops only idle.
			Port = GetSetting("TELVERIX", "Common", "Port", "8085")
			If Port = "0" Then
				'no webserver
				Exit Sub
			End If
			' The "+" host in the prefix makes the listener accept requests for any host name on
			' this port.
			Webserv = New Webserver.SimpleWebServer("http://+:" & Port & "/")

			' Runs once for each incoming request. It logs the body and queues it for forwarding,
			' and for POST only it also queues it for local processing. It then always answers 200
			' "Ok", so the sender never learns whether the message could be parsed.
			AddHandler Webserv.RequestReceived, Function(sender As Object, context As System.Net.HttpListenerContext) As Boolean
													Dim sData As String = ""
													Dim s As String
													Dim MatchInfo As String = ""

													' Reads the whole body as UTF-8 and strips NUL
													' characters, which would otherwise end up in the
													' queued text and in the log.
													sData = Replace(New IO.StreamReader(context.Request.InputStream, System.Text.Encoding.UTF8).ReadToEnd, Chr(0), "")
													' With ShowDataWT on, the full body is logged;
													' otherwise only a short arrival line is written.
													' Invoke moves the append onto the text box's thread
													' because this handler runs on a listener thread. A
													' logging failure is ignored, so the request is
													' still queued.
													Try
														If ShowDataWT Then
															tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Format(Now, "HH:mm:ss.fff tt") & "   Received data: " & sData & vbCrLf & vbCrLf))
														Else
															tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Format(Now, "HH:mm:ss.fff tt") & "   Received data from TP4webserver" & vbCrLf))
														End If

													Catch ex As Exception

													End Try
													'TEXT=> {"NEXTMATCH":{"venueNo": 1, "attributes": {}}}

													s = ""

													Try
														' Turns a URL-style path into separators and keeps
														' the second token as MatchInfo. Example:
														' "/ovr/3105?x=1" becomes "|3105|x=1", which splits
														' into "", "3105" and "x=1", so MatchInfo is "3105".
														' A body with none of these separators yields one
														' token, and MatchInfo stays "".
														s = Replace(sData, "/ovr", "")
														s = Replace(s, "?", "|")
														s = Replace(s, "/", "|")
														s = Replace(s, "&", "|")
														' vrdata is not declared in this handler, so the
														' split result goes into a variable shared beyond it
														' and is overwritten by every request.
														vrdata = Split(s, "|")

														' Every request body is queued for forwarding by
														' CreateRTDSOutput_Link, whatever its HTTP method.
														RTDSData_Link.Add(sData)


														' Index 1 exists only when at least one separator
														' was found.
														If vrdata.Count > 1 Then
															MatchInfo = vrdata(1)
														End If

													Catch ex As Exception

													End Try


													'add to array for processing
													Try

														' Only POST bodies reach Process_MatchResult.
														' MatchInfo travels with each body as its fallback
														' court and match ID.
														If context.Request.HttpMethod = "POST" Then
															' RTDSData2 first: the processing thread reads both once RTDSData1 has an entry.
															RTDSData2.Add(MatchInfo)
															RTDSData1.Add(sData)
														End If

													Catch ex As Exception

													End Try


													'****************************************
													'Send  response to TP4Webserver
													ReturnString = "Ok"

													' The reply is always the fixed text "Ok". Setting
													' ContentLength64 before writing, then flushing and
													' closing the output stream, completes the response.
													Dim ResponseData As Byte() = Text.Encoding.Default.GetBytes(ReturnString)

													With context.Response
														.StatusCode = 200
														.ContentType = "text/html"
														.ContentLength64 = ResponseData.Length
														.OutputStream.Write(ResponseData, 0, ResponseData.Length)
														.OutputStream.Flush()
														.OutputStream.Close()
													End With

													'********************************************

													Return True

												End Function
			' Listening starts here, and requests that arrive from now on are handed to the
			' handler above.
			Webserv.ServerStart()
		Catch ex As Exception
			' Logs only the innermost exception message, for example when the listener cannot be
			' created or started.
			tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Now.ToString("HH:mm:ss.fff tt") & "  Webserver Error:  " & ex.GetBaseException.Message & vbCrLf))

		End Try
	End Sub

	Private Delegate Sub UpdateGUIDelegate(Bval As String)

	''' <summary>
	''' Blanks the names, info, ISO codes and flags on one court's fight panel and sets round time
	''' and match ID to "000". DisplayType picks the panel array: 0 regular, 1 BO3, 2 para. The
	''' court number becomes a panel index by subtracting 1 and CourtOffset, so court 5 with
	''' CourtOffset 4 gives index 0. Any exception inside a branch is swallowed, and the function
	''' returns True in every case.
	''' </summary>
	Public Function cleancourt(court As Integer) As Boolean
		If DisplayType = 0 Then
			Try
				Dim PanelRegular As pnlCourtFightRegular = TKW_MultipleMatches_scroll_public.Fight(court - 1 - CourtOffset)
				PanelRegular.lblNameBlue.Invoke(Sub() PanelRegular.lblNameBlue.Text = "")
				PanelRegular.lblNameRed.Invoke(Sub() PanelRegular.lblNameRed.Text = "")
				PanelRegular.lblInfo.Invoke(Sub() PanelRegular.lblInfo.Text = "")
				PanelRegular.lblRoundtime.Invoke(Sub() PanelRegular.lblRoundtime.Text = "000")
				PanelRegular.lblMatchIDCourt.Invoke(Sub() PanelRegular.lblMatchIDCourt.Text = "000")
				PanelRegular.FlagBlue.Invoke(Sub() PanelRegular.FlagBlue.Image = Nothing)
				PanelRegular.FlagRed.Invoke(Sub() PanelRegular.FlagRed.Image = Nothing)
				PanelRegular.lblIsoBlue.Invoke(Sub() PanelRegular.lblIsoBlue.Text = "")
				PanelRegular.lblIsoRed.Invoke(Sub() PanelRegular.lblIsoRed.Text = "")
			Catch ex As Exception

			End Try
		ElseIf DisplayType = 1 Then
			Try
				Dim PanelBO3 As pnlCourtFightBO3 = TKW_MultipleMatches_scroll_public.FightBO3(court - 1 - CourtOffset)
				PanelBO3.lblNameBlue.Invoke(Sub() PanelBO3.lblNameBlue.Text = "")
				PanelBO3.lblNameRed.Invoke(Sub() PanelBO3.lblNameRed.Text = "")
				PanelBO3.lblInfo.Invoke(Sub() PanelBO3.lblInfo.Text = "")
				PanelBO3.lblRoundtime.Invoke(Sub() PanelBO3.lblRoundtime.Text = "000")
				PanelBO3.lblMatchIDCourt.Invoke(Sub() PanelBO3.lblMatchIDCourt.Text = "000")
				PanelBO3.FlagBlue.Invoke(Sub() PanelBO3.FlagBlue.Image = Nothing)
				PanelBO3.FlagRed.Invoke(Sub() PanelBO3.FlagRed.Image = Nothing)
				PanelBO3.lblIsoBlue.Invoke(Sub() PanelBO3.lblIsoBlue.Text = "")
				PanelBO3.lblIsoRed.Invoke(Sub() PanelBO3.lblIsoRed.Text = "")
			Catch ex As Exception

			End Try

		ElseIf DisplayType = 2 Then
			Try
				Dim PanelPara As pnlCourtFightPara = TKW_MultipleMatches_scroll_public.FightPARA(court - 1 - CourtOffset)
				PanelPara.lblNameBlue.Invoke(Sub() PanelPara.lblNameBlue.Text = "")
				PanelPara.lblNameRed.Invoke(Sub() PanelPara.lblNameRed.Text = "")
				PanelPara.lblInfo.Invoke(Sub() PanelPara.lblInfo.Text = "")
				PanelPara.lblRoundtime.Invoke(Sub() PanelPara.lblRoundtime.Text = "000")
				PanelPara.lblMatchIDCourt.Invoke(Sub() PanelPara.lblMatchIDCourt.Text = "000")
				PanelPara.FlagBlue.Invoke(Sub() PanelPara.FlagBlue.Image = Nothing)
				PanelPara.FlagRed.Invoke(Sub() PanelPara.FlagRed.Image = Nothing)
				PanelPara.lblIsoBlue.Invoke(Sub() PanelPara.lblIsoBlue.Text = "")
				PanelPara.lblIsoRed.Invoke(Sub() PanelPara.lblIsoRed.Text = "")
			Catch ex As Exception

			End Try

		End If

		Return True
	End Function


	''' <summary>
	''' Zeroes the score labels for the active display type, turns the round headers white, then
	''' clears the stored per-round scores for the court. The stored values must be reset because
	''' regular-mode Process_MatchResult derives rounds 2 and 3 by subtracting them from the
	''' cumulative score.
	''' </summary>
	Public Function Clear_scores(court As Integer) As Boolean
		If DisplayType = 0 Then
			Try
				Dim PanelRegular As pnlCourtFightRegular = TKW_MultipleMatches_scroll_public.Fight(court - 1 - CourtOffset)
				PanelRegular.lblScoreBlue_R1.Invoke(Sub() PanelRegular.lblScoreBlue_R1.Text = "0")
				PanelRegular.lblScoreBlue_R2.Invoke(Sub() PanelRegular.lblScoreBlue_R2.Text = "0")
				PanelRegular.lblScoreBlue_R3.Invoke(Sub() PanelRegular.lblScoreBlue_R3.Text = "0")
				PanelRegular.lblScoreBlue_GR.Invoke(Sub() PanelRegular.lblScoreBlue_GR.Text = "0")
				PanelRegular.lblScoreBlue_Total.Invoke(Sub() PanelRegular.lblScoreBlue_Total.Text = "0")
				PanelRegular.lblScoreBlue_GJ.Invoke(Sub() PanelRegular.lblScoreBlue_GJ.Text = "0")
				PanelRegular.lblScoreRed_R1.Invoke(Sub() PanelRegular.lblScoreRed_R1.Text = "0")
				PanelRegular.lblScoreRed_R2.Invoke(Sub() PanelRegular.lblScoreRed_R2.Text = "0")
				PanelRegular.lblScoreRed_R3.Invoke(Sub() PanelRegular.lblScoreRed_R3.Text = "0")
				PanelRegular.lblScoreRed_GR.Invoke(Sub() PanelRegular.lblScoreRed_GR.Text = "0")
				PanelRegular.lblScoreRed_Total.Invoke(Sub() PanelRegular.lblScoreRed_Total.Text = "0")
				PanelRegular.lblScoreRed_GJ.Invoke(Sub() PanelRegular.lblScoreRed_GJ.Text = "0")
				' A failure while recolouring the round headers is caught separately, so it does
				' not disturb the outer block; all UI failures are swallowed.
				Try
					PanelRegular.lblCourt1_R1.Invoke(Sub() PanelRegular.lblCourt1_R1.ForeColor = Color.White)
					PanelRegular.lblCourt1_R2.Invoke(Sub() PanelRegular.lblCourt1_R2.ForeColor = Color.White)
					PanelRegular.lblCourt1_R3.Invoke(Sub() PanelRegular.lblCourt1_R3.ForeColor = Color.White)
					PanelRegular.lblCourt1_GR.Invoke(Sub() PanelRegular.lblCourt1_GR.ForeColor = Color.White)
				Catch ex As Exception

				End Try
			Catch ex As Exception

			End Try
		ElseIf DisplayType = 1 Then
			' Only three round columns and the totals are cleared for BO3; no GR or GJ labels are
			' touched.
			Try
				Dim PanelBO3 As pnlCourtFightBO3 = TKW_MultipleMatches_scroll_public.FightBO3(court - 1 - CourtOffset)
				PanelBO3.lblScoreBlue_R1.Invoke(Sub() PanelBO3.lblScoreBlue_R1.Text = "0")
				PanelBO3.lblScoreBlue_R2.Invoke(Sub() PanelBO3.lblScoreBlue_R2.Text = "0")
				PanelBO3.lblScoreBlue_R3.Invoke(Sub() PanelBO3.lblScoreBlue_R3.Text = "0")
				PanelBO3.lblScoreBlue_Total.Invoke(Sub() PanelBO3.lblScoreBlue_Total.Text = "0")
				PanelBO3.lblScoreRed_R1.Invoke(Sub() PanelBO3.lblScoreRed_R1.Text = "0")
				PanelBO3.lblScoreRed_R2.Invoke(Sub() PanelBO3.lblScoreRed_R2.Text = "0")
				PanelBO3.lblScoreRed_R3.Invoke(Sub() PanelBO3.lblScoreRed_R3.Text = "0")
				PanelBO3.lblScoreRed_Total.Invoke(Sub() PanelBO3.lblScoreRed_Total.Text = "0")
				Try
					PanelBO3.lblCourt1_R1.Invoke(Sub() PanelBO3.lblCourt1_R1.ForeColor = Color.White)
					PanelBO3.lblCourt1_R2.Invoke(Sub() PanelBO3.lblCourt1_R2.ForeColor = Color.White)
					PanelBO3.lblCourt1_R3.Invoke(Sub() PanelBO3.lblCourt1_R3.ForeColor = Color.White)
				Catch ex As Exception

				End Try
			Catch ex As Exception

			End Try
		ElseIf DisplayType = 2 Then
			' Para panels clear only the R1, GR, total and GJ labels.
			Try
				Dim PanelPara As pnlCourtFightPara = TKW_MultipleMatches_scroll_public.FightPARA(court - 1 - CourtOffset)
				PanelPara.lblScoreBlue_R1.Invoke(Sub() PanelPara.lblScoreBlue_R1.Text = "0")
				PanelPara.lblScoreBlue_GR.Invoke(Sub() PanelPara.lblScoreBlue_GR.Text = "0")
				PanelPara.lblScoreBlue_Total.Invoke(Sub() PanelPara.lblScoreBlue_Total.Text = "0")
				PanelPara.lblScoreBlue_GJ.Invoke(Sub() PanelPara.lblScoreBlue_GJ.Text = "0")
				PanelPara.lblScoreRed_R1.Invoke(Sub() PanelPara.lblScoreRed_R1.Text = "0")
				PanelPara.lblScoreRed_GR.Invoke(Sub() PanelPara.lblScoreRed_GR.Text = "0")
				PanelPara.lblScoreRed_Total.Invoke(Sub() PanelPara.lblScoreRed_Total.Text = "0")
				PanelPara.lblScoreRed_GJ.Invoke(Sub() PanelPara.lblScoreRed_GJ.Text = "0")
				Try
					PanelPara.lblCourt1_R1.Invoke(Sub() PanelPara.lblCourt1_R1.ForeColor = Color.White)
					PanelPara.lblCourt1_GR.Invoke(Sub() PanelPara.lblCourt1_GR.ForeColor = Color.White)
				Catch ex As Exception

				End Try
			Catch ex As Exception

			End Try
		End If

		' ScoreCourts is indexed by the court number itself, not by the panel index used above.
		' These resets run even when the UI part failed, because they sit outside every Try.
		ScoreCourts(court).ScoreRound1Blue = 0
		ScoreCourts(court).ScoreRound1Red = 0

		ScoreCourts(court).ScoreRound2Blue = 0
		ScoreCourts(court).ScoreRound2Red = 0

		ScoreCourts(court).ScoreRound3Blue = 0
		ScoreCourts(court).ScoreRound3Red = 0

		ScoreCourts(court).ScoreGoldenPointBlue = 0
		ScoreCourts(court).ScoreGoldenPointRed = 0

		Return True
	End Function

	''' <summary>
	''' Blanks all three upcoming-match slots on a court's next-match panel: ID, round, weight
	''' class, names, ISO codes and flags. A court at or below CourtOffset gives a negative index
	''' and returns False before touching the UI. There is no Try here, so any exception goes to the
	''' caller; in the processing thread that ends the current message at CreateRTDSOutput's Catch.
	''' </summary>
	Private Function clear_matches(courtno As Integer) As Boolean
		Dim i As Integer

		i = courtno - CourtOffset - 1
		If i < 0 Then Return False


		Dim PanelNext As pnlNextMatch = TKW_MultipleMatches_scroll_public.NextMatch(i)
		PanelNext.lblMatchID1.Invoke(Sub() PanelNext.lblMatchID1.Text = "")
		PanelNext.lblRound1.Invoke(Sub() PanelNext.lblRound1.Text = "")
		PanelNext.lblWeightclass1.Invoke(Sub() PanelNext.lblWeightclass1.Text = "")
		PanelNext.lblBluePlayer1.Invoke(Sub() PanelNext.lblBluePlayer1.Text = "")
		PanelNext.lblRedPlayer1.Invoke(Sub() PanelNext.lblRedPlayer1.Text = "")
		PanelNext.lblBlueISO1.Invoke(Sub() PanelNext.lblBlueISO1.Text = "")
		PanelNext.lblRedISO1.Invoke(Sub() PanelNext.lblRedISO1.Text = "")
		' The Invoke runs on the flag control's thread but assigns the panel's imgFlag property
		' instead of setting an Image on the control.
		PanelNext.BlueFlag1.Invoke(Sub() PanelNext.imgFlagBlue1 = Nothing)
		PanelNext.RedFlag1.Invoke(Sub() PanelNext.imgFlagRed1 = Nothing)
		PanelNext.lblMatchID2.Invoke(Sub() PanelNext.lblMatchID2.Text = "")
		PanelNext.lblRound2.Invoke(Sub() PanelNext.lblRound2.Text = "")
		PanelNext.lblWeightclass2.Invoke(Sub() PanelNext.lblWeightclass2.Text = "")
		PanelNext.lblBluePlayer2.Invoke(Sub() PanelNext.lblBluePlayer2.Text = "")
		PanelNext.lblRedPlayer2.Invoke(Sub() PanelNext.lblRedPlayer2.Text = "")
		PanelNext.lblBlueISO2.Invoke(Sub() PanelNext.lblBlueISO2.Text = "")
		PanelNext.lblRedISO2.Invoke(Sub() PanelNext.lblRedISO2.Text = "")
		PanelNext.BlueFlag2.Invoke(Sub() PanelNext.imgFlagBlue2 = Nothing)
		PanelNext.RedFlag2.Invoke(Sub() PanelNext.imgFlagRed2 = Nothing)
		PanelNext.lblMatchID3.Invoke(Sub() PanelNext.lblMatchID3.Text = "")
		PanelNext.lblRound3.Invoke(Sub() PanelNext.lblRound3.Text = "")
		PanelNext.lblWeightclass3.Invoke(Sub() PanelNext.lblWeightclass3.Text = "")
		PanelNext.lblBluePlayer3.Invoke(Sub() PanelNext.lblBluePlayer3.Text = "")
		PanelNext.lblRedPlayer3.Invoke(Sub() PanelNext.lblRedPlayer3.Text = "")
		PanelNext.lblBlueISO3.Invoke(Sub() PanelNext.lblBlueISO3.Text = "")
		PanelNext.lblRedISO3.Invoke(Sub() PanelNext.lblRedISO3.Text = "")
		PanelNext.BlueFlag3.Invoke(Sub() PanelNext.imgFlagBlue3 = Nothing)
		PanelNext.RedFlag3.Invoke(Sub() PanelNext.imgFlagRed3 = Nothing)

		Return True
	End Function

	''' <summary>
	''' Worker loop that drains the two POST queues in lockstep. Entry 0 of RTDSData1 is the body,
	''' and entry 0 of RTDSData2 is the MatchInfo captured with it. It handles at most one message
	''' per 50 ms pass and exits only when ThreadAbort is set.
	''' </summary>
	Public Sub CreateRTDSOutput()

		' A thread aborted by Stop RTDS in the middle of a message leaves the flag set.
		Processing = False
		Dim run As Boolean = True
		Dim Data As String
		Dim Data2 As String

		Do Until run = False

			If RTDSData1.Count > 0 Then
				If Processing = False Then
					Processing = True
					Data = RTDSData1(0)
					Data2 = RTDSData2(0)
					' Any exception from Process_MatchResult is swallowed so the loop carries on,
					' including those from clear_matches or an unconvertible score. Its Boolean
					' result is not used.
					Try
						Process_MatchResult(Data, Data2)
					Catch ex As Exception

					End Try

					' Removal happens after processing, whether or not processing failed, so a
					' message that always throws is dropped rather than retried. Removing from
					' both lists keeps them aligned.
					RTDSData1.RemoveAt(0)
					RTDSData2.RemoveAt(0)
					Processing = False

				End If

			End If

			' The abort check comes after the sleep. Stopping can therefore take about 50 ms plus
			' the time of the message in progress.
			Thread.Sleep(50)
			If ThreadAbort Then
				run = False
				Exit Sub
			End If

		Loop

	End Sub

	''' <summary>
	''' Forwarding loop for RTDSData_Link. It sends the head entry and removes it only when
	''' SendDataToRTDS_Link reports True; Nothing entries are discarded without sending. It polls
	''' every 50 ms and ends when ThreadAbort is set.
	''' </summary>
	Public Sub CreateRTDSOutput_Link()

		Dim run As Boolean = True

		Do Until run = False


			Try
				If RTDSData_Link.Count > 0 Then
					If Not IsNothing(RTDSData_Link(0)) Then
						' SendDataToRTDS_Link returns True on success, on a send error and when no
						' link URL is set, so in those cases the entry is removed and never
						' retried. An exception escaping the send reaches the Catch below instead,
						' for example one raised while building the Uri. That leaves the entry at
						' the head, to be tried again on the next pass.
						If SendDataToRTDS_Link(RTDSData_Link(0)) = True Then
							RTDSData_Link.RemoveAt(0)
						End If
					Else
						RTDSData_Link.RemoveAt(0)
					End If
				End If

			Catch ex As Exception

			End Try

			Thread.Sleep(50)
			If ThreadAbort Then
				run = False
				Exit Sub
			End If

		Loop

	End Sub

	''' <summary>
	''' Posts one queued body as UTF-8 to the configured link endpoint and logs the outcome. The
	''' settings are read on every call, so a changed URL, port or timeout applies from the next
	''' entry onward.
	''' </summary>
	Public Function SendDataToRTDS_Link(Data As String) As Boolean
		Dim Timeout As Integer
		Dim data_request As Byte()
		Dim TimeoutString As String

		' The timeout, in milliseconds, defaults to 1000 and is replaced only when the stored text
		' is numeric. It bounds the waits for the request stream and the response.
		Timeout = 1000
		Dim IPaddress As String = GetSetting("TELVERIX", "Common", "RTDS_URL_Link", "")
		Dim Port As String = GetSetting("TELVERIX", "Common", "RTDS_PORT_Link", "9001")

		TimeoutString = GetSetting("TELVERIX", "Common", "RTDS_TimeOut", "1000")
		If IsNumeric(TimeoutString) Then
			Timeout = CInt(TimeoutString)
		End If

		If IPaddress <> "" Then
			Dim SendUri As New Uri(IPaddress & ":" & Port & "/")

			Try
				' WebRequest.Create returns an HttpWebRequest for an http URI, which is why
				' Timeout and ContentLength can be set on it.
				Dim req As HttpWebRequest = WebRequest.Create(SendUri)
				req.Timeout = Timeout

				data_request = New UTF8Encoding().GetBytes(Data)
				req.Method = "POST"
				' ContentLength is the byte count of the UTF-8 body, not its character count, so
				' names with non-ASCII letters are still sent whole.
				req.ContentLength = data_request.Length

				Using stream = req.GetRequestStream()
					stream.Write(data_request, 0, data_request.Length)
					stream.Close()
				End Using
				' The response is closed unread; getting this far is what counts as a successful
				' send.
				req.GetResponse().Close()
				' With ShowDataWT set, the log repeats the whole body after the URI; otherwise
				' only a "Data sent" line is written.
				If ShowDataWT Then
					tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Now.ToString("HH:mm:ss.fff tt") & "  " & SendUri.ToString & Space(3) & "RTDS LINK" & vbCrLf & Data & vbCrLf))

				Else
					tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Now.ToString("HH:mm:ss.fff tt") & "  " & SendUri.ToString & Space(3) & "RTDS LINK Data sent" & vbCrLf))
				End If

				Return True
			Catch ex As Exception
				' The log line includes how many entries are still waiting in RTDSData_Link.
				' Returning True here means the caller removes the failed entry instead of
				' resending it.
				tkw_webserver_public.txtCommunication.Invoke(Sub() tkw_webserver_public.txtCommunication.AppendText(Now.ToString("HH:mm:ss.fff tt") & "  RTDS LINK Error:  " & ex.GetBaseException.ToString & " (" & RTDSData_Link.Count & ")" & vbCrLf))
				Return True

			End Try

		Else

			' With no link URL configured, every entry counts as sent, so the queue simply drains.
			Return True

		End If


	End Function

	''' <summary>
	''' Parses one POST body and updates the screen for the court it names. Bodies without
	''' "NEXTMATCH" are JSON score messages for the live fight panels. Bodies with "NEXTMATCH_CLEAR"
	''' blank a court's next-match list, and other bodies with "NEXTMATCH" fill one slot of that
	''' list. addinfo is the MatchInfo from the request path and is only a fallback for court and
	''' match ID.
	''' </summary>
	Private Function Process_MatchResult(Matchdata As String, Optional addinfo As String = "") As Boolean
		Dim JSON As String
		Dim JSObj As JObject
		Dim Rules As Integer
		Dim RTDSCourtno As Integer
		Dim matchno As Integer
		Dim sMatchID As String
		Dim iScoreHome As Integer
		Dim iScoreAway As Integer

		Dim FightType As Integer
		Dim PanelIndex As Integer
		Dim i As Integer
		Dim s As String

		JSON = ""
		RTDSCourtno = 0
		sMatchID = ""
		matchno = 0
		iScoreHome = 0
		iScoreAway = 0
		i = 0
		PanelIndex = 0
		Rules = 0

		FightType = 0

		' InStr returns 0 when the text is absent, so this branch takes every body without
		' "NEXTMATCH". "NEXTMATCH_CLEAR" also contains "NEXTMATCH", which is why its ElseIf must
		' come before the plain NEXTMATCH one.
		If InStr(Matchdata, "NEXTMATCH") = 0 Then
			Matchdata = Replace(Matchdata, vbCrLf, "")
			' try to find JSON In Matchdata

			Dim re As String = "\{.*?\:(.*})\}"

			Try
				' The pattern drops the outer wrapper. From the first "{" it skips lazily to the
				' first ":", then captures greedily up to the "}" just before the last "}". For
				' {"X":{"attributes":{...}}} the captured group is {"attributes":{...}}. When
				' nothing matches, the group value is an empty string.
				JSON = Regex.Match(Matchdata, re).Groups(1).Value ' Returns everything between ':' and '}'
			Catch ex As Exception
				Return False
			End Try

			JSObj = CType(JsonConvert.DeserializeObject(JSON), JObject)

			' A body that yields no JSON object ends here with no change to the screen.
			If JSObj Is Nothing Then
				Return False
			End If


			Try
				' courtNo and matchId come from the attributes object. If either is missing, the
				' path token is used instead, with its first character as the court number:
				' addinfo "3105" gives court 3 and match ID "3105". Only a single-digit court can
				' come from this fallback, and without addinfo the message is dropped.
				RTDSCourtno = CInt(JSObj("attributes")("courtNo").ToString)           'venue
				sMatchID = JSObj("attributes")("matchId").ToString
			Catch ex As Exception
				If Not addinfo = "" Then
					sMatchID = addinfo
					RTDSCourtno = CInt(addinfo.Substring(0, 1))
				Else
					Return False
				End If
			End Try

			' A message without a non-empty round value is ignored. The round number becomes
			' FightType, which selects the round column updated below.
			If Not IsNothing(JSObj("attributes")("round")) Then
				If Not JSObj("attributes")("round").ToString = "" Then
					FightType = CInt(JSObj("attributes")("round").ToString)
				Else
					Return False
				End If
			Else
				Return False
			End If

			' PanelIndex uses the same court-to-panel mapping as cleancourt: court 3 with
			' CourtOffset 2 gives panel 0.
			PanelIndex = RTDSCourtno - 1 - CourtOffset


			' InStr gives a position, and any nonzero position counts as True. MATCH_LOADED stops
			' the court's timeout and zeroes its scores before the new data is written.
			' TimeOutCourt is indexed by court minus 1, while ScoreCourts uses the court number.
			If InStr(Matchdata, "MATCH_LOADED") Then
				'reset timer
				TimeOutCourt(RTDSCourtno - 1).TimeOutActive = False
				Clear_scores(RTDSCourtno)
			End If

			' MATCH_END arms the court's timeout with TimeRemaining set to 60.
			If InStr(Matchdata, "MATCH_END") Then
				'set timer
				TimeOutCourt(RTDSCourtno - 1).TimeOutActive = True
				TimeOutCourt(RTDSCourtno - 1).TimeRemaining = 60
			End If

			Try
				' When rules is missing or not numeric, the Catch leaves Rules at 0, so the scores
				' then drive the totals.
				Rules = CInt(JSObj("attributes")("rules").ToString)           '0: totals from the score, 1: from round wins
			Catch ex As Exception

			End Try

			If DisplayType = 0 Then
				Dim PanelRegular As pnlCourtFightRegular = TKW_MultipleMatches_scroll_public.Fight(PanelIndex)

				' Under round-win rules, an INTERMEDIATE message only adds one to each side whose
				' type is "WIN" and stops. For example, homeType "WIN" with a blue total of "1"
				' makes it "2". Nothing else on the panel changes, and the function returns False.
				If Rules = 1 And InStr(Matchdata, "INTERMEDIATE") Then
					Dim HomeType As String = JSObj("attributes")("result")("homeType").ToString           'WIN or SCORE
					Dim AwayType As String = JSObj("attributes")("result")("awayType").ToString           'WIN or SCORE
					If HomeType = "WIN" Then
						Try
							' The current total is read back from the label inside the Invoke, so
							' the label text itself is the counter; Clear_scores setting it to "0"
							' starts a new count. Non-numeric text makes CInt throw, and the
							' increment is skipped.
							PanelRegular.lblScoreBlue_Total.Invoke(Sub() PanelRegular.lblScoreBlue_Total.Text = (CInt(PanelRegular.lblScoreBlue_Total.Text) + 1).ToString)
						Catch ex As Exception

						End Try
					End If
					If AwayType = "WIN" Then

						Try
							PanelRegular.lblScoreRed_Total.Invoke(Sub() PanelRegular.lblScoreRed_Total.Text = (CInt(PanelRegular.lblScoreRed_Total.Text) + 1).ToString)
						Catch ex As Exception

						End Try
					End If

					Return False

				End If

				Try
					' Each display field is set in its own Try, so a missing attribute leaves only
					' that one field unchanged.
					TKW_MultipleMatches_scroll_public.lblEvent.Invoke(Sub() TKW_MultipleMatches_scroll_public.lblEvent.Text = JSObj("attributes")("eventName").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelRegular.lblNameBlue.Invoke(Sub() PanelRegular.lblNameBlue.Text = JSObj("attributes")("competitorBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelRegular.lblNameRed.Invoke(Sub() PanelRegular.lblNameRed.Text = JSObj("attributes")("competitorRed").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelRegular.lblIsoBlue.Invoke(Sub() PanelRegular.lblIsoBlue.Text = JSObj("attributes")("countryBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelRegular.lblIsoRed.Invoke(Sub() PanelRegular.lblIsoRed.Text = JSObj("attributes")("countryRed").ToString)
				Catch ex As Exception

				End Try

				Try
					' Flag codes are upper-cased before the lookup in FlagsFromResources.
					PanelRegular.FlagBlue.Invoke(Sub() PanelRegular.imgFlagBlue = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagBlue").ToString)))
				Catch ex As Exception

				End Try
				Try
					PanelRegular.FlagRed.Invoke(Sub() PanelRegular.imgFlagRed = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagRed").ToString)))
				Catch ex As Exception

				End Try

				Try
					' lblInfo joins roundName, wtfName, the word "Round" and the round number with
					' single spaces. If any piece is missing, the old text stays.
					PanelRegular.lblInfo.Invoke(Sub() PanelRegular.lblInfo.Text = JSObj("attributes")("roundName").ToString + Space(1) + JSObj("attributes")("wtfName").ToString + Space(1) + "Round" + Space(1) + JSObj("attributes")("round").ToString)   'round name
				Catch ex As Exception

				End Try
				Try
					PanelRegular.lblRoundtime.Invoke(Sub() PanelRegular.lblRoundtime.Text = JSObj("attributes")("roundTime").ToString)   ' format is mm:ss
				Catch ex As Exception

				End Try

				Try
					PanelRegular.lblMatchIDCourt.Invoke(Sub() PanelRegular.lblMatchIDCourt.Text = sMatchID)
				Catch ex As Exception

				End Try

				' These conversions are not inside a Try. A missing or non-numeric score throws
				' out of this function after names and flags were already updated, and the rounds
				' and totals keep their old values.
				iScoreHome = CInt(JSObj("attributes")("score")("home").ToString)
				iScoreAway = CInt(JSObj("attributes")("score")("away").ToString)

				' The feed's score is cumulative over the match. Round 1 stores it as the round-1
				' score and resets the round 2 and 3 columns to 0.
				If FightType = 1 Then   'Round 1
					Try
						PanelRegular.lblCourt1_R1.Invoke(Sub() PanelRegular.lblCourt1_R1.ForeColor = Color.Yellow)
						PanelRegular.lblCourt1_R2.Invoke(Sub() PanelRegular.lblCourt1_R2.ForeColor = Color.White)
						PanelRegular.lblCourt1_R3.Invoke(Sub() PanelRegular.lblCourt1_R3.ForeColor = Color.White)
						PanelRegular.lblCourt1_GR.Invoke(Sub() PanelRegular.lblCourt1_GR.ForeColor = Color.White)
					Catch ex As Exception

					End Try

					Try
						PanelRegular.lblScoreBlue_R1.Invoke(Sub() PanelRegular.lblScoreBlue_R1.Text = iScoreHome.ToString)
						PanelRegular.lblScoreBlue_R2.Invoke(Sub() PanelRegular.lblScoreBlue_R2.Text = "0")
						PanelRegular.lblScoreBlue_R3.Invoke(Sub() PanelRegular.lblScoreBlue_R3.Text = "0")
					Catch ex As Exception

					End Try
					Try
						PanelRegular.lblScoreRed_R1.Invoke(Sub() PanelRegular.lblScoreRed_R1.Text = iScoreAway.ToString)
						PanelRegular.lblScoreRed_R2.Invoke(Sub() PanelRegular.lblScoreRed_R2.Text = "0")
						PanelRegular.lblScoreRed_R3.Invoke(Sub() PanelRegular.lblScoreRed_R3.Text = "0")

					Catch ex As Exception

					End Try
					' The stored round-1 values are the base that rounds 2 and 3 subtract from. If
					' no round-1 message arrived since Clear_scores, they stay 0 and round 2 shows
					' the full cumulative score.
					ScoreCourts(RTDSCourtno).ScoreRound1Blue = iScoreHome
					ScoreCourts(RTDSCourtno).ScoreRound1Red = iScoreAway

				ElseIf FightType = 2 Then   'Round 2
					Try
						PanelRegular.lblCourt1_R1.Invoke(Sub() PanelRegular.lblCourt1_R1.ForeColor = Color.White)
						PanelRegular.lblCourt1_R2.Invoke(Sub() PanelRegular.lblCourt1_R2.ForeColor = Color.Yellow)
						PanelRegular.lblCourt1_R3.Invoke(Sub() PanelRegular.lblCourt1_R3.ForeColor = Color.White)
						PanelRegular.lblCourt1_GR.Invoke(Sub() PanelRegular.lblCourt1_GR.ForeColor = Color.White)
					Catch ex As Exception

					End Try
					' Round 2 is the cumulative score minus round 1. With a stored round 1 of 5-3,
					' a message with home 12 and away 7 gives round 2 as 7-4.
					ScoreCourts(RTDSCourtno).ScoreRound2Blue = (iScoreHome - ScoreCourts(RTDSCourtno).ScoreRound1Blue)
					ScoreCourts(RTDSCourtno).ScoreRound2Red = (iScoreAway - ScoreCourts(RTDSCourtno).ScoreRound1Red)

					Try
						PanelRegular.lblScoreBlue_R2.Invoke(Sub() PanelRegular.lblScoreBlue_R2.Text = ScoreCourts(RTDSCourtno).ScoreRound2Blue.ToString)
						PanelRegular.lblScoreBlue_R3.Invoke(Sub() PanelRegular.lblScoreBlue_R3.Text = "0")
					Catch ex As Exception

					End Try
					Try
						PanelRegular.lblScoreRed_R2.Invoke(Sub() PanelRegular.lblScoreRed_R2.Text = ScoreCourts(RTDSCourtno).ScoreRound2Red.ToString)
						PanelRegular.lblScoreRed_R3.Invoke(Sub() PanelRegular.lblScoreRed_R3.Text = "0")
					Catch ex As Exception

					End Try

				ElseIf FightType = 3 Then   'Round 3
					Try
						PanelRegular.lblCourt1_R1.Invoke(Sub() PanelRegular.lblCourt1_R1.ForeColor = Color.White)
						PanelRegular.lblCourt1_R2.Invoke(Sub() PanelRegular.lblCourt1_R2.ForeColor = Color.White)
						PanelRegular.lblCourt1_R3.Invoke(Sub() PanelRegular.lblCourt1_R3.ForeColor = Color.Yellow)
						PanelRegular.lblCourt1_GR.Invoke(Sub() PanelRegular.lblCourt1_GR.ForeColor = Color.White)
					Catch ex As Exception

					End Try
					' Round 3 subtracts both earlier rounds. Continuing the example, home 15 and
					' away 10 give 15-5-7 = 3 and 10-3-4 = 3.
					ScoreCourts(RTDSCourtno).ScoreRound3Blue = (iScoreHome - ScoreCourts(RTDSCourtno).ScoreRound1Blue - ScoreCourts(RTDSCourtno).ScoreRound2Blue)
					ScoreCourts(RTDSCourtno).ScoreRound3Red = (iScoreAway - ScoreCourts(RTDSCourtno).ScoreRound1Red - ScoreCourts(RTDSCourtno).ScoreRound2Red)

					Try
						PanelRegular.lblScoreBlue_R3.Invoke(Sub() PanelRegular.lblScoreBlue_R3.Text = ScoreCourts(RTDSCourtno).ScoreRound3Blue.ToString)
					Catch ex As Exception

					End Try

					Try
						PanelRegular.lblScoreRed_R3.Invoke(Sub() PanelRegular.lblScoreRed_R3.Text = ScoreCourts(RTDSCourtno).ScoreRound3Red.ToString)
					Catch ex As Exception

					End Try
				ElseIf FightType = 4 Then   'Golden point
					' Golden point shows the feed score as sent, with no subtraction, and does not
					' store it in ScoreCourts.
					Try
						PanelRegular.lblCourt1_R1.Invoke(Sub() PanelRegular.lblCourt1_R1.ForeColor = Color.White)
						PanelRegular.lblCourt1_R2.Invoke(Sub() PanelRegular.lblCourt1_R2.ForeColor = Color.White)
						PanelRegular.lblCourt1_R3.Invoke(Sub() PanelRegular.lblCourt1_R3.ForeColor = Color.White)
						PanelRegular.lblCourt1_GR.Invoke(Sub() PanelRegular.lblCourt1_GR.ForeColor = Color.Yellow)
					Catch ex As Exception

					End Try


					Try
						PanelRegular.lblScoreBlue_GR.Invoke(Sub() PanelRegular.lblScoreBlue_GR.Text = iScoreHome.ToString)
					Catch ex As Exception

					End Try
					Try
						PanelRegular.lblScoreRed_GR.Invoke(Sub() PanelRegular.lblScoreRed_GR.Text = iScoreAway.ToString)
					Catch ex As Exception

					End Try
				End If

				' With rules 0, the totals show the cumulative score directly. With rules 1, only
				' INTERMEDIATE messages change the totals.
				If Rules = 0 Then
					Try
						PanelRegular.lblScoreBlue_Total.Invoke(Sub() PanelRegular.lblScoreBlue_Total.Text = iScoreHome.ToString)
					Catch ex As Exception

					End Try
					Try

						PanelRegular.lblScoreRed_Total.Invoke(Sub() PanelRegular.lblScoreRed_Total.Text = iScoreAway.ToString)
					Catch ex As Exception

					End Try
				End If
				Try
					' Penalties are copied from the attributes as text, with no numeric
					' conversion.
					PanelRegular.lblScoreBlue_GJ.Invoke(Sub() PanelRegular.lblScoreBlue_GJ.Text = JSObj("attributes")("penalties")("home").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelRegular.lblScoreRed_GJ.Invoke(Sub() PanelRegular.lblScoreRed_GJ.Text = JSObj("attributes")("penalties")("away").ToString)
				Catch ex As Exception

				End Try
				Return True
			ElseIf DisplayType = 1 Then
				' BO3 panels follow the same pattern with two differences. Per-round scores are
				' taken as sent rather than derived by subtraction, and neither totals nor
				' penalties are written from the score.
				Dim PanelBO3 As pnlCourtFightBO3 = TKW_MultipleMatches_scroll_public.FightBO3(PanelIndex)


				If Rules = 1 And InStr(Matchdata, "INTERMEDIATE") Then
					Dim HomeType As String = JSObj("attributes")("result")("homeType").ToString           'WIN or SCORE
					Dim AwayType As String = JSObj("attributes")("result")("awayType").ToString           'WIN or SCORE
					If HomeType = "WIN" Then
						Try
							PanelBO3.lblScoreBlue_Total.Invoke(Sub() PanelBO3.lblScoreBlue_Total.Text = (CInt(PanelBO3.lblScoreBlue_Total.Text) + 1).ToString)
						Catch ex As Exception

						End Try
					End If
					If AwayType = "WIN" Then
						Try
							PanelBO3.lblScoreRed_Total.Invoke(Sub() PanelBO3.lblScoreRed_Total.Text = (CInt(PanelBO3.lblScoreRed_Total.Text) + 1).ToString)
						Catch ex As Exception

						End Try
					End If

					Return False

				End If

				' Under round-win rules, an UNCONFIRMED message is ignored entirely on BO3 panels.
				If Rules = 1 And InStr(Matchdata, "UNCONFIRMED") Then
					Return False
				End If

				Try
					TKW_MultipleMatches_scroll_public.lblEvent.Invoke(Sub() TKW_MultipleMatches_scroll_public.lblEvent.Text = JSObj("attributes")("eventName").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelBO3.lblNameBlue.Invoke(Sub() PanelBO3.lblNameBlue.Text = JSObj("attributes")("competitorBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelBO3.lblNameRed.Invoke(Sub() PanelBO3.lblNameRed.Text = JSObj("attributes")("competitorRed").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelBO3.lblIsoBlue.Invoke(Sub() PanelBO3.lblIsoBlue.Text = JSObj("attributes")("countryBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelBO3.lblIsoRed.Invoke(Sub() PanelBO3.lblIsoRed.Text = JSObj("attributes")("countryRed").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelBO3.FlagBlue.Invoke(Sub() PanelBO3.imgFlagBlue = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagBlue").ToString)))
				Catch ex As Exception

				End Try
				Try
					PanelBO3.FlagRed.Invoke(Sub() PanelBO3.imgFlagRed = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagRed").ToString)))
				Catch ex As Exception

				End Try

				Try
					PanelBO3.lblInfo.Invoke(Sub() PanelBO3.lblInfo.Text = JSObj("attributes")("roundName").ToString + Space(1) + JSObj("attributes")("wtfName").ToString + Space(1) + "Round" + Space(1) + JSObj("attributes")("round").ToString)   'round name
				Catch ex As Exception

				End Try
				Try
					PanelBO3.lblRoundtime.Invoke(Sub() PanelBO3.lblRoundtime.Text = JSObj("attributes")("roundTime").ToString)   ' format is mm:ss
				Catch ex As Exception

				End Try

				Try
					PanelBO3.lblMatchIDCourt.Invoke(Sub() PanelBO3.lblMatchIDCourt.Text = sMatchID)
				Catch ex As Exception

				End Try

				' As on regular panels, these conversions are not inside a Try, so a bad score
				' ends the message here.
				iScoreHome = CInt(JSObj("attributes")("score")("home").ToString)
				iScoreAway = CInt(JSObj("attributes")("score")("away").ToString)

				If FightType = 1 Then   'Round 1
					Try
						PanelBO3.lblCourt1_R1.Invoke(Sub() PanelBO3.lblCourt1_R1.ForeColor = Color.Yellow)
						PanelBO3.lblCourt1_R2.Invoke(Sub() PanelBO3.lblCourt1_R2.ForeColor = Color.White)
						PanelBO3.lblCourt1_R3.Invoke(Sub() PanelBO3.lblCourt1_R3.ForeColor = Color.White)
					Catch ex As Exception

					End Try

					Try
						PanelBO3.lblScoreBlue_R1.Invoke(Sub() PanelBO3.lblScoreBlue_R1.Text = iScoreHome.ToString)
						PanelBO3.lblScoreBlue_R2.Invoke(Sub() PanelBO3.lblScoreBlue_R2.Text = "0")
						PanelBO3.lblScoreBlue_R3.Invoke(Sub() PanelBO3.lblScoreBlue_R3.Text = "0")
					Catch ex As Exception

					End Try
					Try
						PanelBO3.lblScoreRed_R1.Invoke(Sub() PanelBO3.lblScoreRed_R1.Text = iScoreAway.ToString)
						PanelBO3.lblScoreRed_R2.Invoke(Sub() PanelBO3.lblScoreRed_R2.Text = "0")
						PanelBO3.lblScoreRed_R3.Invoke(Sub() PanelBO3.lblScoreRed_R3.Text = "0")

					Catch ex As Exception

					End Try
					ScoreCourts(RTDSCourtno).ScoreRound1Blue = iScoreHome
					ScoreCourts(RTDSCourtno).ScoreRound1Red = iScoreAway

				ElseIf FightType = 2 Then   'Round 2
					Try
						PanelBO3.lblCourt1_R1.Invoke(Sub() PanelBO3.lblCourt1_R1.ForeColor = Color.White)
						PanelBO3.lblCourt1_R2.Invoke(Sub() PanelBO3.lblCourt1_R2.ForeColor = Color.Yellow)
						PanelBO3.lblCourt1_R3.Invoke(Sub() PanelBO3.lblCourt1_R3.ForeColor = Color.White)
					Catch ex As Exception

					End Try
					' Each BO3 round stores and shows the feed score unchanged. Home 4 and away 2
					' in round 2 show as 4 and 2 in the round 2 column.
					ScoreCourts(RTDSCourtno).ScoreRound2Blue = iScoreHome
					ScoreCourts(RTDSCourtno).ScoreRound2Red = iScoreAway

					Try
						PanelBO3.lblScoreBlue_R2.Invoke(Sub() PanelBO3.lblScoreBlue_R2.Text = ScoreCourts(RTDSCourtno).ScoreRound2Blue.ToString)
						PanelBO3.lblScoreBlue_R3.Invoke(Sub() PanelBO3.lblScoreBlue_R3.Text = "0")
					Catch ex As Exception

					End Try
					Try
						PanelBO3.lblScoreRed_R2.Invoke(Sub() PanelBO3.lblScoreRed_R2.Text = ScoreCourts(RTDSCourtno).ScoreRound2Red.ToString)
						PanelBO3.lblScoreRed_R3.Invoke(Sub() PanelBO3.lblScoreRed_R3.Text = "0")
					Catch ex As Exception

					End Try

				ElseIf FightType = 3 Then   'Round 3
					Try
						PanelBO3.lblCourt1_R1.Invoke(Sub() PanelBO3.lblCourt1_R1.ForeColor = Color.White)
						PanelBO3.lblCourt1_R2.Invoke(Sub() PanelBO3.lblCourt1_R2.ForeColor = Color.White)
						PanelBO3.lblCourt1_R3.Invoke(Sub() PanelBO3.lblCourt1_R3.ForeColor = Color.Yellow)
					Catch ex As Exception

					End Try
					ScoreCourts(RTDSCourtno).ScoreRound3Blue = iScoreHome
					ScoreCourts(RTDSCourtno).ScoreRound3Red = iScoreAway

					Try
						PanelBO3.lblScoreBlue_R3.Invoke(Sub() PanelBO3.lblScoreBlue_R3.Text = ScoreCourts(RTDSCourtno).ScoreRound3Blue.ToString)
					Catch ex As Exception

					End Try

					Try
						PanelBO3.lblScoreRed_R3.Invoke(Sub() PanelBO3.lblScoreRed_R3.Text = ScoreCourts(RTDSCourtno).ScoreRound3Red.ToString)
					Catch ex As Exception

					End Try

				End If

				Return True
			ElseIf DisplayType = 2 Then
				' Para panels have no INTERMEDIATE or UNCONFIRMED handling. Round 1 writes the R1
				' column, round 2 writes the GR column, and any other round number updates no
				' round column.
				Dim PanelPara As pnlCourtFightPara = TKW_MultipleMatches_scroll_public.FightPARA(PanelIndex)

				Try
					TKW_MultipleMatches_scroll_public.lblEvent.Invoke(Sub() TKW_MultipleMatches_scroll_public.lblEvent.Text = JSObj("attributes")("eventName").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelPara.lblNameBlue.Invoke(Sub() PanelPara.lblNameBlue.Text = JSObj("attributes")("competitorBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelPara.lblNameRed.Invoke(Sub() PanelPara.lblNameRed.Text = JSObj("attributes")("competitorRed").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelPara.lblIsoBlue.Invoke(Sub() PanelPara.lblIsoBlue.Text = JSObj("attributes")("countryBlue").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelPara.lblIsoRed.Invoke(Sub() PanelPara.lblIsoRed.Text = JSObj("attributes")("countryRed").ToString)
				Catch ex As Exception

				End Try

				Try
					PanelPara.FlagBlue.Invoke(Sub() PanelPara.imgFlagBlue = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagBlue").ToString)))
				Catch ex As Exception

				End Try
				Try
					PanelPara.FlagRed.Invoke(Sub() PanelPara.imgFlagRed = FlagsFromResources.Flag(UCase(JSObj("attributes")("flagRed").ToString)))
				Catch ex As Exception

				End Try

				Try
					PanelPara.lblInfo.Invoke(Sub() PanelPara.lblInfo.Text = JSObj("attributes")("roundName").ToString + Space(1) + JSObj("attributes")("wtfName").ToString + Space(1) + "Round" + Space(1) + JSObj("attributes")("round").ToString)   'round name
				Catch ex As Exception

				End Try
				Try
					PanelPara.lblRoundtime.Invoke(Sub() PanelPara.lblRoundtime.Text = JSObj("attributes")("roundTime").ToString)   ' format is mm:ss
				Catch ex As Exception

				End Try

				Try
					PanelPara.lblMatchIDCourt.Invoke(Sub() PanelPara.lblMatchIDCourt.Text = sMatchID)
				Catch ex As Exception

				End Try

				iScoreHome = CInt(JSObj("attributes")("score")("home").ToString)
				iScoreAway = CInt(JSObj("attributes")("score")("away").ToString)

				If FightType = 1 Then   'Round 1
					Try
						PanelPara.lblCourt1_R1.Invoke(Sub() PanelPara.lblCourt1_R1.ForeColor = Color.Yellow)
						PanelPara.lblCourt1_GR.Invoke(Sub() PanelPara.lblCourt1_GR.ForeColor = Color.White)
					Catch ex As Exception

					End Try

					Try
						PanelPara.lblScoreBlue_R1.Invoke(Sub() PanelPara.lblScoreBlue_R1.Text = iScoreHome.ToString)
					Catch ex As Exception

					End Try
					Try
						PanelPara.lblScoreRed_R1.Invoke(Sub() PanelPara.lblScoreRed_R1.Text = iScoreAway.ToString)
					Catch ex As Exception

					End Try

					ScoreCourts(RTDSCourtno).ScoreRound1Blue = iScoreHome
					ScoreCourts(RTDSCourtno).ScoreRound1Red = iScoreAway

				ElseIf FightType = 2 Then   'Round 2
					Try
						PanelPara.lblCourt1_R1.Invoke(Sub() PanelPara.lblCourt1_R1.ForeColor = Color.White)
						PanelPara.lblCourt1_GR.Invoke(Sub() PanelPara.lblCourt1_GR.ForeColor = Color.Yellow)
					Catch ex As Exception

					End Try

					Try
						PanelPara.lblScoreBlue_GR.Invoke(Sub() PanelPara.lblScoreBlue_GR.Text = iScoreHome.ToString)
					Catch ex As Exception

					End Try
					Try
						PanelPara.lblScoreRed_GR.Invoke(Sub() PanelPara.lblScoreRed_GR.Text = iScoreAway.ToString)
					Catch ex As Exception

					End Try

				End If

				' As on regular panels, rules 0 copies the cumulative score into the totals.
				If Rules = 0 Then
					Try
						PanelPara.lblScoreBlue_Total.Invoke(Sub() PanelPara.lblScoreBlue_Total.Text = iScoreHome.ToString)
					Catch ex As Exception

					End Try
					Try
						PanelPara.lblScoreRed_Total.Invoke(Sub() PanelPara.lblScoreRed_Total.Text = iScoreAway.ToString)
					Catch ex As Exception

					End Try
				End If
				Try
					PanelPara.lblScoreBlue_GJ.Invoke(Sub() PanelPara.lblScoreBlue_GJ.Text = JSObj("attributes")("penalties")("home").ToString)
				Catch ex As Exception

				End Try
				Try
					PanelPara.lblScoreRed_GJ.Invoke(Sub() PanelPara.lblScoreRed_GJ.Text = JSObj("attributes")("penalties")("away").ToString)
				Catch ex As Exception

				End Try
				Return True
			End If
		ElseIf InStr(Matchdata, "NEXTMATCH_CLEAR") Then
			'delete match info   RT6000 has no fixed assignement venue->court, thats why some extra checking is needed
			'match info comes in double due to putting it in the winning correct box, matchlists

			Matchdata = Replace(Matchdata, vbCrLf, "")
			' Reads the court number from the raw text rather than from JSON. It finds "Courtno",
			' then the next ":", takes the two characters after it and drops a comma.
			' ..."Courtno":7,... yields "7," and then "7", while a value of 12 yields "12". Only
			' one- or two-digit courts fit.
			i = InStr(Matchdata, "Courtno")
			i = InStr(i + 1, Matchdata, ":")
			s = Mid(Matchdata, i + 1, 2)
			s = Replace(s, ",", "")
			RTDSCourtno = CInt(s)

			' clear_matches returns False for a court at or below CourtOffset, which leaves the
			' screen untouched.
			clear_matches(RTDSCourtno)

		ElseIf InStr(Matchdata, "NEXTMATCH") Then

			' Braces and double quotes are stripped and the text is split on commas. Every field
			' is then "key:value" and is read by its fixed position, taking the text after the
			' field's last ":". A comma inside any value would shift every later field.
			Matchdata = Replace(Matchdata, "{", "")
			Matchdata = Replace(Matchdata, "}", "")
			Matchdata = Replace(Matchdata, Chr(34), "")

			' DaedoConfigured is shared state outside this function and is overwritten by each
			' NEXTMATCH message. The positions used are: 2 match ID, 3 court, 4 slot number, 5 and
			' 6 player names, 7 and 8 ISO codes, 9 and 10 flags, 11 weight class, 12 round.
			DaedoConfigured = Split(Matchdata, ",")
			'partially to clear screen from winner
			RTDSCourtno = CInt(Mid(DaedoConfigured(3), InStrRev(DaedoConfigured(3), ":") + 1))
			sMatchID = Mid(DaedoConfigured(2), InStrRev(DaedoConfigured(2), ":") + 1)

			' matchno picks which of the three next-match slots is filled; any value other than 1,
			' 2 or 3 changes nothing.
			matchno = CInt(Mid(DaedoConfigured(4), InStrRev(DaedoConfigured(4), ":") + 1))
			PanelIndex = RTDSCourtno - 1 - CourtOffset

			Dim PanelNext As pnlNextMatch = TKW_MultipleMatches_scroll_public.NextMatch(PanelIndex)

			' Slot 1 first clears all three slots, so a list is expected to arrive as slot 1
			' followed by slots 2 and 3. A later slot-1 message wipes any slots already shown.
			If matchno = 1 Then
				clear_matches(RTDSCourtno)
				PanelNext.lblMatchID1.Invoke(Sub() PanelNext.lblMatchID1.Text = Mid(DaedoConfigured(2), InStrRev(DaedoConfigured(2), ":") + 1))
				PanelNext.lblRound1.Invoke(Sub() PanelNext.lblRound1.Text = Mid(DaedoConfigured(12), InStrRev(DaedoConfigured(12), ":") + 1))
				PanelNext.lblWeightclass1.Invoke(Sub() PanelNext.lblWeightclass1.Text = Mid(DaedoConfigured(11), InStrRev(DaedoConfigured(11), ":") + 1))

				PanelNext.lblBluePlayer1.Invoke(Sub() PanelNext.lblBluePlayer1.Text = Mid(DaedoConfigured(5), InStrRev(DaedoConfigured(5), ":") + 1))
				PanelNext.lblRedPlayer1.Invoke(Sub() PanelNext.lblRedPlayer1.Text = Mid(DaedoConfigured(6), InStrRev(DaedoConfigured(6), ":") + 1))
				Application.DoEvents()

				PanelNext.lblBlueISO1.Invoke(Sub() PanelNext.lblBlueISO1.Text = Mid(DaedoConfigured(7), InStrRev(DaedoConfigured(7), ":") + 1))
				PanelNext.lblRedISO1.Invoke(Sub() PanelNext.lblRedISO1.Text = Mid(DaedoConfigured(8), InStrRev(DaedoConfigured(8), ":") + 1))
				' Flag codes are upper-cased before the resource lookup, as on the fight panels.
				PanelNext.BlueFlag1.Invoke(Sub() PanelNext.imgFlagBlue1 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(9), (InStrRev(DaedoConfigured(9), ":")) + 1))))
				PanelNext.RedFlag1.Invoke(Sub() PanelNext.imgFlagRed1 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(10), (InStrRev(DaedoConfigured(10), ":")) + 1))))

			ElseIf matchno = 2 Then
				PanelNext.lblMatchID2.Invoke(Sub() PanelNext.lblMatchID2.Text = Mid(DaedoConfigured(2), InStrRev(DaedoConfigured(2), ":") + 1))
				PanelNext.lblRound2.Invoke(Sub() PanelNext.lblRound2.Text = Mid(DaedoConfigured(12), InStrRev(DaedoConfigured(12), ":") + 1))
				PanelNext.lblWeightclass2.Invoke(Sub() PanelNext.lblWeightclass2.Text = Mid(DaedoConfigured(11), InStrRev(DaedoConfigured(11), ":") + 1))

				PanelNext.lblBluePlayer2.Invoke(Sub() PanelNext.lblBluePlayer2.Text = Mid(DaedoConfigured(5), InStrRev(DaedoConfigured(5), ":") + 1))
				PanelNext.lblRedPlayer2.Invoke(Sub() PanelNext.lblRedPlayer2.Text = Mid(DaedoConfigured(6), InStrRev(DaedoConfigured(6), ":") + 1))
				Application.DoEvents()

				PanelNext.lblBlueISO2.Invoke(Sub() PanelNext.lblBlueISO2.Text = Mid(DaedoConfigured(7), InStrRev(DaedoConfigured(7), ":") + 1))
				PanelNext.lblRedISO2.Invoke(Sub() PanelNext.lblRedISO2.Text = Mid(DaedoConfigured(8), InStrRev(DaedoConfigured(8), ":") + 1))
				PanelNext.BlueFlag2.Invoke(Sub() PanelNext.imgFlagBlue2 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(9), (InStrRev(DaedoConfigured(9), ":")) + 1))))
				PanelNext.RedFlag2.Invoke(Sub() PanelNext.imgFlagRed2 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(10), (InStrRev(DaedoConfigured(10), ":")) + 1))))

			ElseIf matchno = 3 Then
				PanelNext.lblMatchID3.Invoke(Sub() PanelNext.lblMatchID3.Text = Mid(DaedoConfigured(2), InStrRev(DaedoConfigured(2), ":") + 1))
				PanelNext.lblRound3.Invoke(Sub() PanelNext.lblRound3.Text = Mid(DaedoConfigured(12), InStrRev(DaedoConfigured(12), ":") + 1))
				PanelNext.lblWeightclass3.Invoke(Sub() PanelNext.lblWeightclass3.Text = Mid(DaedoConfigured(11), InStrRev(DaedoConfigured(11), ":") + 1))

				PanelNext.lblBluePlayer3.Invoke(Sub() PanelNext.lblBluePlayer3.Text = Mid(DaedoConfigured(5), InStrRev(DaedoConfigured(5), ":") + 1))
				PanelNext.lblRedPlayer3.Invoke(Sub() PanelNext.lblRedPlayer3.Text = Mid(DaedoConfigured(6), InStrRev(DaedoConfigured(6), ":") + 1))
				Application.DoEvents()

				PanelNext.lblBlueISO3.Invoke(Sub() PanelNext.lblBlueISO3.Text = Mid(DaedoConfigured(7), InStrRev(DaedoConfigured(7), ":") + 1))
				PanelNext.lblRedISO3.Invoke(Sub() PanelNext.lblRedISO3.Text = Mid(DaedoConfigured(8), InStrRev(DaedoConfigured(8), ":") + 1))
				PanelNext.BlueFlag3.Invoke(Sub() PanelNext.imgFlagBlue3 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(9), (InStrRev(DaedoConfigured(9), ":")) + 1))))
				PanelNext.RedFlag3.Invoke(Sub() PanelNext.imgFlagRed3 = FlagsFromResources.Flag(UCase(Mid(DaedoConfigured(10), (InStrRev(DaedoConfigured(10), ":")) + 1))))

			End If

		End If

		' Reached after the NEXTMATCH branches. It is also reached in the score branch when
		' DisplayType is not 0, 1 or 2, in which case nothing was drawn.
		Return True

	End Function


End Module
