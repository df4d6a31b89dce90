Imports System.Threading
Module modGlobal
    Public RTDSThread As Thread
    Public RTDSThread_Link As Thread
    Public ConnThread As Thread
    Public NDIThread As Thread
    Public listener As Net.HttpListener
    ''' <summary>
    ''' Returns the first host address that starts with 192.168, 10. or 172., so the string can be
    ''' shown as this machine's private network address.
    ''' </summary>
    Function GetLocalIP() As String
        Dim hostName As String = Net.Dns.GetHostName()
        Dim sb As New System.Text.StringBuilder
        For idx As Integer = 0 To Net.Dns.GetHostEntry(hostName).AddressList.GetUpperBound(0)
            If (Net.Dns.GetHostEntry(hostName).AddressList(idx).ToString().StartsWith("192.168") Or Net.Dns.GetHostEntry(hostName).AddressList(idx).ToString().StartsWith("10.") Or Net.Dns.GetHostEntry(hostName).AddressList(idx).ToString().StartsWith("172.")) Then
                sb.Append(Net.Dns.GetHostEntry(hostName).AddressList(idx).ToString())
                Exit For
            End If
        Next

        ' Returns an empty string when no address matches.
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Scales every named control in proportion to the window size, always measured from the sizes
    ''' first recorded, so repeated resizes do not compound.
    ''' </summary>
    Public Class FormResizer
        Private Structure ControlInfo
            Public Parent As String
            Public name As String
            Public left, top As Integer
            Public originalHeight As Integer
            Public originalWidth As Integer
            Public originalFontSize As Single
        End Structure
        ''' <summary>
        ''' A value of -1 means no original size has been recorded yet, and ResizeAllControls does
        ''' nothing until FindAllControls has run.
        ''' </summary>
        Public originalHeight As Integer = -1
        Public originalWidth As Integer = -1
        Private ctrlDict As Dictionary(Of String, ControlInfo) = New Dictionary(Of String, ControlInfo)
        Public Sub New()

        End Sub

        Public Sub FindAllControls(ByVal thisCtrl As Control)
            ' **********************************************************
            ' GET CONTROL'S DIMENSIONS ONLY IF WE HAVEN'T DONE SO PREVIOUSLY
            ' **********************************************************
            If Me.originalHeight = -1 Then Me.originalHeight = thisCtrl.Height
            If Me.originalWidth = -1 Then Me.originalWidth = thisCtrl.Width
            ' ***********************************************************
            ' ENUMERATE THROUGH THE CONTROLS ON THE FORM OR PASSED IN FROM
            ' PARENT CONTAINER - RECURSIVELY IF CONTAINER IS ENCOUNTERED
            ' ***********************************************************
            For Each Ctrl As Control In thisCtrl.Controls
                ' Controls with an empty name get no entry and keep their size, but their children
                ' are still visited.
                If Ctrl.Name <> "" Then
                    '*************************************************************
                    ' AND HERE'S WHERE WE PUT THEM AND THEIR PROPERTIES
                    ' TOGETHER AND STORE THE PROPERTIES OF MEANINGFUL CONTROLS -
                    ' THOSE WE HAVE NAMED - STORING NOTHING FOR CONTROLS WITH
                    ' AN EMPTY NAME PROPERTY
                    ' *************************************************************
                    Try
                        ' **********************************************
                        ' STORE ORIGINAL DIMENSIONS AND FONT SIZE
                        ' **********************************************
                        Dim controlinfo = New ControlInfo
                        ' An existing key keeps its first recorded values, so calling this again
                        ' does not overwrite the originals.
                        If ctrlDict.TryGetValue(thisCtrl.Name & "/" & Ctrl.Name, controlinfo) Then
                        Else
                            controlinfo.Parent = thisCtrl.Name
                            controlinfo.name = Ctrl.Name
                            controlinfo.top = Ctrl.Top
                            controlinfo.left = Ctrl.Left
                            controlinfo.originalFontSize = Ctrl.Font.Size
                            controlinfo.originalHeight = Ctrl.Height
                            controlinfo.originalWidth = Ctrl.Width
                            ' The key is the parent name and control name joined by a slash.
                            ctrlDict.Add(controlinfo.Parent & "/" & controlinfo.name, controlinfo)
                        End If
                    Catch ex As Exception
                    End Try
                End If
                '***********************************************************
                ' IF A CONTAINER (FOR EXAMPLE GROUPBOX, PANEL) IS ENCOUNTERED
                ' USE RECURIVE CALL TO THIS FUNCTION TO SET THE CONTROLS
                ' WITHIN THAT CONTAINER
                ' **********************************************************
                If Ctrl.Controls.Count > 0 Then
                    FindAllControls(Ctrl)
                End If
            Next Ctrl
        End Sub

        Public Sub ResizeAllControls(ByVal thisCtrl As Control, ByVal FormWidth As Integer, ByVal FormHeight As Integer)
            Dim heightRatio, widthRatio As Double
            If (Me.originalHeight = -1 Or Me.originalWidth = -1) Then Exit Sub
            ' For example, an 800x600 original resized to 1200x900 gives 1.5 on both axes, so a
            ' control at left 100 with width 200 moves to 150 with width 300.
            heightRatio = FormHeight / Me.originalHeight
            widthRatio = FormWidth / Me.originalWidth
            For Each Ctrl As Control In thisCtrl.Controls
                '*************************************************************
                ' GET THE CONTROL STORED FROM THE COLLECTION USING ITS NAME AS
                ' A KEY TO RETRIEVE ITS DATA
                ' *************************************************************
                Try
                    Dim currentcontrol = New ControlInfo
                    If ctrlDict.TryGetValue(thisCtrl.Name & "/" & Ctrl.Name, currentcontrol) Then
                        Dim VarFont As System.Drawing.Font = Ctrl.Font
                        ' The font uses the mean of both ratios; height 1.5 and width 1.0 give
                        ' 1.25, so size 10 becomes 12.5, which CInt rounds to 12.
                        Dim multiplier As Single = CSng((heightRatio + widthRatio) / 2)
                        ' The font goes first: a container that scales by font rescales itself when
                        ' its font changes, and the bounds set below replace that. If this throws,
                        ' the Catch below swallows it and the control keeps its bounds.
                        Ctrl.Font = New Font(VarFont.FontFamily, CInt(currentcontrol.originalFontSize * multiplier), VarFont.Style)
                        ' Int truncates each scaled value toward zero before it is applied.
                        Ctrl.SetBounds(CInt(Int(currentcontrol.left * widthRatio)), CInt(Int(currentcontrol.top * heightRatio)), CInt(Int(currentcontrol.originalWidth * widthRatio)), CInt(Int(currentcontrol.originalHeight * heightRatio)))
                    Else
                    End If
                Catch ex As Exception
                End Try
                If Ctrl.Controls.Count > 0 Then
                    ResizeAllControls(Ctrl, FormWidth, FormHeight)
                End If
            Next Ctrl
        End Sub
    End Class

    Public TKW_MultipleMatches_scroll_public As New TKW_MultipleMatches_scroll
    Public tkw_webserver_public As New TKW_Webserver
    Public Rotate As Boolean = False
    Public Courts As Integer = 1
    Public vrdata() As String
    Public DaedoConfigured() As String
    Public globalwedstrijddatum As String
    Public wstekst3 As String
    Public CourtOffset As Integer = 0
    Public courtselection As Integer = 15
    Public Scrolling As Integer = 0
    Public DisplayType As Integer = 0
    Public Started As Boolean = False
    Public softwareversie As String = ""
    Public ShowDataWT As Boolean = False
    Public RTDSData1 As New List(Of String)
    Public RTDSData2 As New List(Of String)
    Public RTDSData_Link As New List(Of String)
    Public ProcessingData As Boolean = False
    Public Processing As Boolean = False
    Public NumberOfCourts As Integer = 0
    Public ScoreCourts As New List(Of clsRoundScores)
    Public TimeOutCourt As New List(Of clsTimeOut)
    Public FlagsFromResources As New TP4Resources.Flags
    Public ThreadAbort As Boolean = False
    Public useNDI As Integer = 0
    Public Scalable As Integer = 0
End Module
