Imports System.Security.Cryptography
''' <summary>
''' Builds and checks license key strings. buildFreeEditionKey joins a month block, a year block, a
''' day block and an edition suffix, each padded with random letters or digits from returnKey, then
''' Base64-encodes the ASCII text. ValidateKeyCode and CheckProEdtion reverse the encoding, strip
''' dashes and read fixed character positions. Characters 0, 14 and 15 form an edition code compared
''' with mProEdition or mFreeEdition, and the date digits can be checked against a window of
''' windowSize days before today. Both checking methods catch any exception and return False.
''' </summary>
<Serializable()> _
Public Class clsKeyCode

    Private mKeyCodeValid As Boolean = False
    Private mLicenseNumber As String = ""
    ''' <summary>
    ''' Number of days back from today that a key's embedded date may lie when ValidateKeyCode is
    ''' asked to check the period.
    ''' </summary>
    Private windowSize As Integer = 14
    ''' <summary>
    ''' Edition codes matched, ignoring case, against the three characters that checkdigit extracts.
    ''' </summary>
    Private mProEdition As String = "ZF9"
    Private mFreeEdition As String = "H69"
    Private mKeyCode As Object


    ''' <summary>
    ''' Undoes GetEncryptedData by turning Base64 text back into ASCII. Nothing or malformed Base64
    ''' yields the Integer 0 instead of a string, which a String-typed caller then holds as "0".
    ''' </summary>
    Private Function GetDecryptedData(ByVal Data As String) As Object
        Try
            If Data Is Nothing Then
                Return 0
            Else
                Dim DataBytes As Byte()
                Dim DataString As String
                DataBytes = Convert.FromBase64String(Data)


                DataString = System.Text.Encoding.ASCII.GetString(DataBytes)

                Return DataString


            End If
        Catch ex As Exception
            Return 0
        End Try


    End Function

    Private Function random(ByVal R As String) As Object
        ' Three characters: one random character followed by R, then uppercased, so "69" gives
        ' something like "Q69".
        Return UCase(returnKey(2) & R)
    End Function

    Private Function keyBlockDay() As String
        ' Day as two digits, so day 7 becomes "07", then each digit is preceded by a random
        ' character, giving for example "K0B7".
        Dim tDay As String = Now.Day
        If tDay < 10 Then
            tDay = 0 & tDay
        End If
        Dim tStr As String = ""

        tStr += returnKey(1)
        tStr += Mid(tDay, 1, 1)
        tStr += returnKey(1)
        tStr += Mid(tDay, 2, 1)
        Return UCase(tStr)
    End Function

    Private Function keyBlockMonth(ByVal R As String) As String
        Dim tMonth As String = Now.Month
        If tMonth < 10 Then
            tMonth = 0 & tMonth
        End If
        ' Result is R, the two-digit month and one random character, so "H" in March gives
        ' something like "H03X".
        Dim tStr As String = R
        tStr += tMonth
        tStr += returnKey(1)
        Return UCase(tStr)
    End Function

    Private Function keyBlockYear() As String
        ' Mid from position 3 keeps the last two digits of the year, so 2024 gives "24", laid out
        ' as random, 2, random, 4.
        Dim tYear As String = Mid(Now.Year, 3)
        Dim tStr As String = ""
        tStr = returnKey(1)
        tStr += Mid(tYear, 1, 1)
        tStr += returnKey(1)
        tStr += Mid(tYear, 2)

        Return UCase(tStr)
    End Function

    Private Function returnKey(ByVal n As Integer) As String
        Dim tStr As String = ""

        For i = 0 To n - 1
            Dim r As Object

            Do
                ' Draws 1 to 122 and retries until the code is an ASCII digit, uppercase letter or
                ' lowercase letter.
                r = Int(Rnd() * 122) + 1

            Loop Until r >= 48 And r <= 57 Or r >= 65 And r <= 90 Or r >= 97 And r <= 122

            tStr += Chr(r)

            Debug.WriteLine(r & " -> " & Chr(r))
        Next

        Return tStr
    End Function

    Public Function buildFreeEditionKey() As String
        ' Plain form is 18 characters, for example "H03X-A2B4-K0B7-Q69"; Base64 of those ASCII
        ' bytes is 24 characters.
        Dim s As String = keyBlockMonth("H") & "-" & keyBlockYear() & "-" & keyBlockDay() & "-" & random("69")

        Return CStr(GetEncryptedData(s))


    End Function

    Private Function GetEncryptedData(ByVal Data As String) As Object
        Try
            If Data Is Nothing Then
                Return 0
            Else
                Dim DataBytes As Byte()
                Dim dataSHA As String
                Dim objSHA As New SHA1Managed
                dataSHA = Convert.ToBase64String(objSHA.ComputeHash(System.Text.Encoding.ASCII.GetBytes(Data)))
                Dim data64 As String = ""
                DataBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Data)
                data64 = System.Convert.ToBase64String(DataBytes)
                Return data64


            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Function ValidateKeyCode(ByVal keycode As String, Optional ByVal checkinperiod As Boolean = False) As Boolean
        Try

            keycode = GetDecryptedData(keycode)
            keycode = keycode.Replace("-", "")
            Dim tKeyCode As String
            Dim tmonth As String
            Dim tmonthInt As String
            Dim tMonthName As String
            Dim tYear As String
            Dim tD As Date
            ' After decoding and dash removal, positions follow buildFreeEditionKey's layout: 1
            ' and 2 hold the month, 5 and 7 the year, 9 and 11 the day.
            tKeyCode = keycode
            tmonth = tKeyCode.Substring(9, 1) + tKeyCode.Substring(11, 1)

            tmonthInt = tKeyCode.Substring(1, 1) + tKeyCode.Substring(2, 1)

            tYear = tKeyCode.Substring(5, 1) + tKeyCode.Substring(7, 1)

            ' Builds day/abbreviated month/20year, for example "07/Mar/2024", which CDate parses;
            ' an out-of-range month or unparsable text throws and ends in False.
            tMonthName = tmonth & "/" & MonthName(tmonthInt, True) & "/20" & tYear
            tD = CDate(tMonthName)

            If validCheckDigit(keycode) Then
                If checkinperiod Then
                    If withInPeriod(windowSize, tD) Then
                        Return True
                    Else
                        Return False
                    End If
                Else
                    Return True
                End If
            Else
                Return False
            End If


        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads characters 0, 14 and 15, so the dash-free key needs at least 16 characters; a shorter
    ''' one makes Substring throw.
    ''' </summary>
    Private Function checkdigit(ByVal keycode As String) As String
        Dim tStr As String
        Dim t As String
        t = keycode
        tStr = t.Substring(0, 1)
        tStr = tStr & t.Substring(14, 1)
        tStr = tStr & t.Substring(15, 1)
        Return tStr
    End Function

    Private Function validCheckDigit(ByVal keycode As String) As Boolean
        Dim c As String = checkdigit(keycode)

        If LCase(c) = LCase(mProEdition) Or LCase(c) = LCase(mFreeEdition) Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function CheckProEdtion(ByVal keycode As String) As Boolean
        Try
            ' Encoded keys are longer than 19 characters and are decoded first; shorter input is
            ' taken as already plain text.
            If Len(keycode) > 19 Then
                keycode = GetDecryptedData(keycode)
                keycode = keycode.Replace("-", "")
            End If

            If validCheckDigit(keycode) Then
                Dim c As String = checkdigit(keycode)

                If LCase(c) = LCase(mProEdition) Then
                    Return True
                Else
                    Return False
                End If

            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Function withInPeriod(ByVal period As Integer, ByVal mDate As Date) As Boolean
        Dim upperBoundDate As Date = Now.AddDays(period)
        Dim lowerBoundDate As Date = Now.AddDays("-" & period)
        ' dayDiff is negative when mDate is in the past. Adding period shifts the test to
        ' 0..period, so mDate must lie between period days ago and today: with period 14, a date
        ' 10 days back gives 4 and passes, while 20 days back gives -6 and fails.
        Dim dayDiff As Integer = CInt(DateDiff(DateInterval.Day, Now, mDate))


        dayDiff = CInt(period + dayDiff)


        If dayDiff <= period And dayDiff >= 0 Then
            Return True
        Else
            Return False
        End If
    End Function


End Class
