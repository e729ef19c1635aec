''' <summary>
''' Places outgoing phone calls through the Windows Telephony API's tapiRequestMakeCall.
''' blnDialNumber rejects an empty number, rewrites it with strParseNumber and reports success only
''' when the API returns 0. strParseNumber strips punctuation and brings the number into a "+" form
''' built from the TLan and TOrt parameters. It then puts the Tel.txt text from strGetAmt in front,
''' followed by TSOr for numbers that start with the TLan-TOrt prefix and by TSLa for all others.
''' TAPIStatus turns a return code into a short text.
''' </summary>
Friend Module basTAPI
    Public Declare Function tapiRequestMakeCall Lib "tapi32" (ByVal lpszDestAddress As String, ByVal lpszAppName As String, ByVal lpszCalledParty As String, ByVal lpszComment As String) As Long
    Private Const TAPIERR_CONNECTED = 0&
    Private Const TAPIERR_DROPPED = -1&
    Private Const TAPIERR_NOREQUESTRECIPIENT = -2&
    Private Const TAPIERR_REQUESTQUEUEFULL = -3&
    Private Const TAPIERR_INVALDESTADDRESS = -4&
    Private Const TAPIERR_INVALWINDOWHANDLE = -5&
    Private Const TAPIERR_INVALDEVICECLASS = -6&
    Private Const TAPIERR_INVALDEVICEID = -7&
    Private Const TAPIERR_DEVICECLASSUNAVAIL = -8&
    Private Const TAPIERR_DEVICEIDUNAVAIL = -9&
    Private Const TAPIERR_DEVICEINUSE = -10&
    Private Const TAPIERR_DESTBUSY = -11&
    Private Const TAPIERR_DESTNOANSWER = 12&
    Private Const TAPIERR_DESTUNAVAIL = -13&
    Private Const TAPIERR_UNKNOWNWINHANDLE = -14&
    Private Const TAPIERR_UNKNOWNREQUESTID = -15&
    Private Const TAPIERR_REQUESTFAILED = -16&
    Private Const TAPIERR_REQUESTCANCELLED = -17&
    Private Const TAPIERR_INVALPOINTER = -18&

    Public Function blnDialNumber(ByVal strNumber As String) As Boolean
        Dim lonRet As Long, strParsed As String
        Dim bDone As Boolean

        ' VB treats Nothing as equal to an empty string, so a Nothing number also returns False
        ' without any call being made.
        If strNumber = "" Then Return False
        strParsed = strParseNumber(strNumber)
        Dim strAppName As String = "RALDATIA CRM", strComment As String = ""
        ' The rewritten string is the address to dial, while the caller's unchanged text is passed
        ' as the called-party name.
        lonRet = tapiRequestMakeCall(strParsed, strAppName, strNumber, strComment)
        Return lonRet = TAPIERR_CONNECTED

    End Function

    Public Function strParseNumber(ByVal strIn As String) As String

        Dim strLonLan As String = basDataAccess.strGetParameter("TLan")
        Dim strLonOrt As String = basDataAccess.strGetParameter("TOrt")

        strIn = Trim(strIn)
        strIn = Replace(strIn, "(0)", "")
        strIn = Replace(strIn, "(", "")
        strIn = Replace(strIn, ")", "")
        strIn = Replace(strIn, "-", "")
        strIn = Replace(strIn, ".", "")
        strIn = Replace(strIn, "/", "")
        strIn = Replace(strIn, "\", "")
        ' This is a single pass, so three spaces become two.
        strIn = Replace(strIn, "  ", " ")
        ' The following lines add the amt dial-out-digit to the number
        ' as well as taking care of the dial-in-field.
        ' First handle international dialing
        If Left(strIn, 2) = "00" Then
            'assuming outside world, so replace leading "00" with "+"
            strIn = "+" + Mid(strIn, 3)
        End If
        ' Next handle local dialing, replace the local "0" with the country number
        If Left(strIn, 1) = "0" Then
            ' With TLan "+49", the number "089 1234" becomes "+49 89 1234".
            strIn = basDataAccess.strGetParameter("TLan") + " " + Mid(strIn, 2)
        End If

        ' Handle short listing of phone numbers, ones without + at the first spot
        If Left(strIn, 1) <> "+" Then
            ' No separator is put between the area part and the number, so with TLan "+49" and
            ' TOrt "089" the number "1234" becomes "+49 891234".
            strIn = strGetParameter("TLan") + " " + Mid(strGetParameter("TOrt"), 2) + strIn
        End If

        ' Handle numbers nationally
        If Left(strIn, strLonLan.Length + strLonOrt.Length) = strLonLan + " " + Mid(strLonOrt, 2) Then
            'if the nr nationally, erase national-nr-kernel and add amt dial-out-digit
            strIn = Mid(strIn, (strLonLan + " " + Mid(strLonOrt, 2)).Length + 1)
            ' The prefix test takes TLan.Length + TOrt.Length characters, which equals the built
            ' prefix's length because the space stands in for TOrt's dropped first digit. For
            ' example, "0049 (0)89/123-456" becomes "+49 89123456", matches "+49 89" and is cut to
            ' "123456" before the Tel.txt text and TSOr are put in front.
            strIn = strGetAmt() + " " + strGetParameter("TSOr") + " " + strIn

            ' handle the rest
        Else
            ' A number containing TLan but outside the TOrt area gets TLan replaced by "0", so
            ' "+49 30 5555" becomes "0 30 5555", while any other "+" becomes "00".
            If InStr(strIn, strLonLan) > 0 Then
                'when strIn contains local long-nr instead of only local short-nr
                strIn = Replace(strIn, strLonLan, "0")
            Else
                'if the nr. is international
                strIn = Replace(strIn, "+", "00")
            End If
            ' The parts are joined with single spaces, so an empty Tel.txt leaves a leading space.
            strIn = strGetAmt() + " " + strGetParameter("TSLa") + " " + strIn
        End If

        Return strIn

    End Function

    Public Function strGetAmt() As String

        ' OpenOrCreate turns a missing Tel.txt into a new empty file, so the prefix is then empty
        ' rather than an error.
        Dim obj_File_Stream As New System.IO.FileStream(AppSettingsManager.AppPath & "Tel.txt", IO.FileMode.OpenOrCreate)
        Dim str As String
        Dim obj_Stream_Reader As IO.StreamReader
        obj_Stream_Reader = New IO.StreamReader(obj_File_Stream)
        ' The whole file, including any trailing line break, becomes the prefix.
        str = obj_Stream_Reader.ReadToEnd()
        ' Closing the reader also closes the file stream beneath it.
        obj_Stream_Reader.Close()
        Return str

    End Function

    Private Function TAPIStatus(ByVal lonStatCode As Long) As String

        ' Any code not listed here, including a positive one, yields "Unclear".
        Select Case lonStatCode
            Case TAPIERR_CONNECTED
                Return "OK"
            Case TAPIERR_DROPPED
                Return "Dropped"
            Case TAPIERR_NOREQUESTRECIPIENT
                Return "Err: No Request Recipient"
            Case TAPIERR_REQUESTQUEUEFULL
                Return "Err: Request Queue Full"
            Case TAPIERR_INVALDESTADDRESS
                Return "Err: Destination Address Invalid"
            Case TAPIERR_INVALWINDOWHANDLE
                Return "Err: Window Handle Invalid"
            Case TAPIERR_INVALDEVICECLASS
                Return "Err: Device Class Invalid"
            Case TAPIERR_INVALDEVICEID
                Return "Err: Device ID Invalid"
            Case TAPIERR_DEVICECLASSUNAVAIL
                Return "Err: Device Class Unavailable"
            Case TAPIERR_DEVICEIDUNAVAIL
                Return "Err: Device ID Unavailable"
            Case TAPIERR_DESTBUSY
                Return "Err: Destination Busy"
            Case TAPIERR_DESTUNAVAIL
                Return "Err: Destination Unavailable"
            Case TAPIERR_UNKNOWNWINHANDLE
                Return "Err: Unknown Windows Handle"
            Case TAPIERR_UNKNOWNREQUESTID
                Return "Err: Unknown Request ID"
            Case TAPIERR_REQUESTFAILED
                Return "Err: Request Failed"
            Case TAPIERR_REQUESTCANCELLED
                Return "Err: Request Cancelled"
            Case TAPIERR_INVALPOINTER
                Return "Err: Invalid Pointer"
            Case Else
                Return "Unclear"
        End Select

    End Function

End Module
