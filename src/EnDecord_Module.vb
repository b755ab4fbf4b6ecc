' Reads a binary event file into an stEventHead structure and converts the hex-string fields it
' leaves into display text or numbers. ReadFile loads the whole file into memory and decodes a
' fixed 482-byte header field by field with a running byte cursor. When asked, it then reads
' thirteen back-to-back blocks of 4-byte floats, whose lengths come from counts in that header.
' Several header fields are kept as hyphen-separated hex strings produced by
' BitConverter.ToString, and the from* functions split those strings and map their codes to labels
' or seconds. Unknown codes give an empty string or a bare number.
Imports System.IO
Module EnDecord_Module


    ''' <summary>2進データ読み込み
    ''' </summary>
    ''' <param name="FileName">ファイル名</param>
    ''' <returns>読み込みデータ</returns>
    Friend Function ReadFile(ByVal FileName As String,ByVal ReadRawData As Boolean) As stEventHead
        ' The whole file is copied into allData, and every field is then decoded from it at cursor
        ' wi, which each statement advances by that field's width. Changing the width or position
        ' of any field shifts every field after it. The structure is returned whether decoding
        ' finishes or not.
        Dim FileRead As System.IO.BinaryReader = Nothing
        Dim EventHead As New stEventHead

        Try
            ' FileShare.ReadWrite allows the file to be opened even while another process has it
            ' open for writing.
            FileRead = New BinaryReader(File.Open(FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite))

            Debug.Print(FileRead.BaseStream.Length)
            Dim allData() As Byte = FileRead.ReadBytes(FileRead.BaseStream.Length)
            Dim wi As Integer
            ' wi is the byte offset into allData. Once the header is decoded it stands at 482,
            ' which is where the raw blocks begin.
            wi = 0
            With EventHead
                ' result
                .Result.x_dBV = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_dBV = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_dBV = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_pzv = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_pzv = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_pzv = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.vecsum = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.vptime = BitConverter.ToUInt32(allData, wi) : wi += 4
                .Result.dBL_pv = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.y_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.z_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.x_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.dBA_Lp = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBA_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.dBC_Lp = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBC_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_Leq = BitConverter.ToDouble(allData, wi) : wi += 8
                .Result.dBL_Lp = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_Lmax = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_Lmin = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_L05 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_L10 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_L50 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_L90 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.dBL_L95 = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_frq = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.y_frq = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.z_frq = BitConverter.ToSingle(allData, wi) : wi += 4
                .Result.x_time = BitConverter.ToUInt32(allData, wi) : wi += 4
                .Result.y_time = BitConverter.ToUInt32(allData, wi) : wi += 4
                .Result.z_time = BitConverter.ToUInt32(allData, wi) : wi += 4
                ' EventTime is kept as eight hyphen-separated hex pairs, such as
                ' "24-03-15-10-30-45-01-23", which fromEventTime splits. This field ends at offset
                ' 296.
                .Result.EventTime = BitConverter.ToString(allData, wi, 8) : wi += 8
                ' The two bytes become a string like "1E-01", which fromREC and fromREC_Value
                ' parse.
                .Result.rec = BitConverter.ToString(allData, wi, 2) : wi += 2
                ' histo
                .histo_max_dbv_x = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_dbv_y = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_dbv_z = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_mms_x = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_mms_y = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_mms_z = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_dbl = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_dba = BitConverter.ToSingle(allData, wi) : wi += 4
                .histo_max_dbc = BitConverter.ToSingle(allData, wi) : wi += 4
                ' common
                .totalmemory = BitConverter.ToSingle(allData, wi) : wi += 4
                .usedmemory = BitConverter.ToInt32(allData, wi) : wi += 4
                .NumOfEventsInUSB = BitConverter.ToUInt32(allData, wi) : wi += 4
                .battery = BitConverter.ToSingle(allData, wi) : wi += 4

                ' parameter
                .parameter.rec = BitConverter.ToString(allData, wi, 2) : wi += 2
                .parameter.measmode = BitConverter.ToString(allData, wi, 1) : wi += 1
                .parameter.unit = BitConverter.ToString(allData, wi, 1) : wi += 1
                .parameter.printer_option1 = BitConverter.ToString(allData, wi, 1) : wi += 1
                .parameter.printer_option2 = BitConverter.ToString(allData, wi, 1) : wi += 1
                .parameter.geotrig = BitConverter.ToSingle(allData, wi) : wi += 4
                .parameter.ecotrig = BitConverter.ToSingle(allData, wi) : wi += 4
                .parameter.mictrig = BitConverter.ToSingle(allData, wi) : wi += 4
                ' ti is two hex pairs, a count and a unit code, which fromTi and fromTi_Value
                ' parse.
                .parameter.ti = BitConverter.ToString(allData, wi, 2) : wi += 2
                ' The sampling code string is matched by fromSampling.
                .parameter.sampling = BitConverter.ToString(allData, wi, 1) : wi += 1
                ' Each text field is a fixed 9 bytes. The ASCII decoder turns bytes above 127 into
                ' "?", and any padding bytes stay inside the returned string.
                .parameter.project = Text.Encoding.ASCII.GetString(allData, wi, 9) : wi += 9
                .parameter.company = Text.Encoding.ASCII.GetString(allData, wi, 9) : wi += 9
                .parameter.user = Text.Encoding.ASCII.GetString(allData, wi, 9) : wi += 9
                .parameter.location = Text.Encoding.ASCII.GetString(allData, wi, 9) : wi += 9
                ' The four address bytes become a string like "C0-A8-00-01" for fromIP. The port
                ' follows as a separate UInt16.
                .parameter.ip = BitConverter.ToString(allData, wi, 4) : wi += 4
                .parameter.port = BitConverter.ToUInt16(allData, wi) : wi += 2

                ' selftest
                .x_SelfTestResult = BitConverter.ToString(allData, wi, 1) : wi += 1
                .y_SelfTestResult = BitConverter.ToString(allData, wi, 1) : wi += 1
                .z_SelfTestResult = BitConverter.ToString(allData, wi, 1) : wi += 1
                .mic_SelfTestResult = BitConverter.ToString(allData, wi, 1) : wi += 1
                .GeoMode = BitConverter.ToString(allData, wi, 1) : wi += 1

                ' ProductNo
                .ProductNo = BitConverter.ToInt32(allData, wi) : wi += 4

                ' CalibrationDate
                .CalibrationDate = Text.Encoding.ASCII.GetString(allData, wi, 8) : wi += 8

                ' GEO NumOfEvents
                .geo_x_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .geo_y_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .geo_z_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .geo_dbl_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4

                ' ECO NumOfEvents
                .eco_x_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .eco_y_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .eco_z_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .eco_dbl_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .eco_dba_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .eco_dbc_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4

                ' Histo NumOfEvents
                .histo_x_mms_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .histo_y_mms_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4
                .histo_z_mms_NumOfEvents = BitConverter.ToInt32(allData, wi) : wi += 4

            End With
            ' With ReadRawData False only the fixed header is decoded, and the event blocks after it
            ' are never read.
            If Not ReadRawData Then
                FileRead.Close()
                Return EventHead
            End If
            With EventHead
                ' The counts are widened to Long so that adding thirteen Int32 values cannot
                ' overflow. A negative count is rejected before any array is sized with it.
                Dim counts() As Long = {.geo_x_NumOfEvents, .geo_y_NumOfEvents, .geo_z_NumOfEvents, .geo_dbl_NumOfEvents, _
                                        .eco_x_NumOfEvents, .eco_y_NumOfEvents, .eco_z_NumOfEvents, .eco_dbl_NumOfEvents, _
                                        .eco_dba_NumOfEvents, .eco_dbc_NumOfEvents, _
                                        .histo_x_mms_NumOfEvents, .histo_y_mms_NumOfEvents, .histo_z_mms_NumOfEvents}
                Dim totalCount As Long = 0
                For Each n As Long In counts
                    If n < 0 Then Throw New InvalidDataException()
                    totalCount += n
                Next
                ' Each sample is 4 bytes, so the blocks must fit in what follows the header. For
                ' example, counts summing to 100 need 400 bytes, so the file must be at least 882
                ' bytes long. The exceptions thrown here land in the Catch, which returns the
                ' decoded header before any of the ReDims below have run.
                If totalCount * 4 > CLng(allData.Length - wi) Then Throw New InvalidDataException()

                ' A count of 0 gives ReDim x(-1), which makes an empty array, so a channel with no
                ' events still gets an array rather than Nothing.
                ReDim .RawData.Geo_X(.geo_x_NumOfEvents - 1)
                ReDim .RawData.Geo_Y(.geo_y_NumOfEvents - 1)
                ReDim .RawData.Geo_Z(.geo_z_NumOfEvents - 1)
                ReDim .RawData.Geo_dBl(.geo_dbl_NumOfEvents - 1)

                ReDim .RawData.Eco_X(.eco_x_NumOfEvents - 1)
                ReDim .RawData.Eco_Y(.eco_y_NumOfEvents - 1)
                ReDim .RawData.Eco_Z(.eco_z_NumOfEvents - 1)
                ReDim .RawData.Eco_dbl(.eco_dbl_NumOfEvents - 1)
                ReDim .RawData.Eco_dba(.eco_dba_NumOfEvents - 1)
                ReDim .RawData.Eco_dbc(.eco_dbc_NumOfEvents - 1)

                ReDim .RawData.Histo_X(.histo_x_mms_NumOfEvents - 1)
                ReDim .RawData.Histo_Y(.histo_y_mms_NumOfEvents - 1)
                ReDim .RawData.Histo_Z(.histo_z_mms_NumOfEvents - 1)

                Dim i As Integer
                ' The blocks are read back to back in this fixed order: geo x, y, z, dBl, then eco
                ' x, y, z, dbl, dba, dbc, then histogram x, y, z. This order must match the file.
                ' A loop whose count is 0 does not run and leaves wi unchanged.
                For i = 0 To .geo_x_NumOfEvents - 1
                    .RawData.Geo_X(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .geo_y_NumOfEvents - 1
                    .RawData.Geo_Y(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .geo_z_NumOfEvents - 1
                    .RawData.Geo_Z(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .geo_dbl_NumOfEvents - 1
                    ' Only the Geo_dBl block gets the extra check on the next line.
                    .RawData.Geo_dBl(i) = BitConverter.ToSingle(allData, wi)
                    ' This check looks at bytes wi+2 and wi+3 of the value just decoded, so it
                    ' must stay before wi is advanced. When those two bytes are 128 and 255, the
                    ' stored value is replaced with 0.
                    If allData(wi + 3) = 255 And allData(wi + 2) = 128 Then .RawData.Geo_dBl(i) = 0
                    wi += 4
                Next

                For i = 0 To .eco_x_NumOfEvents - 1
                    .RawData.Eco_X(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .eco_y_NumOfEvents - 1
                    .RawData.Eco_Y(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .eco_z_NumOfEvents - 1
                    .RawData.Eco_Z(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .eco_dbl_NumOfEvents - 1
                    .RawData.Eco_dbl(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .eco_dba_NumOfEvents - 1
                    .RawData.Eco_dba(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next
                For i = 0 To .eco_dbc_NumOfEvents - 1
                    .RawData.Eco_dbc(i) = BitConverter.ToSingle(allData, wi) : wi += 4
                Next

                For i = 0 To .histo_x_mms_NumOfEvents - 1
                    ' The histogram samples are multiplied by HistoCalibration as they are read,
                    ' so these arrays already include that factor. Every other block is stored
                    ' exactly as read.
                    .RawData.Histo_X(i) = BitConverter.ToSingle(allData, wi) * HistoCalibration : wi += 4
                Next
                For i = 0 To .histo_y_mms_NumOfEvents - 1
                    .RawData.Histo_Y(i) = BitConverter.ToSingle(allData, wi) * HistoCalibration : wi += 4
                Next
                For i = 0 To .histo_z_mms_NumOfEvents - 1
                    .RawData.Histo_Z(i) = BitConverter.ToSingle(allData, wi) * HistoCalibration : wi += 4
                Next
            End With
            ' Closing the BinaryReader also closes the file stream it wraps.
            FileRead.Close()
            Return EventHead
        Catch ex As Exception
            ' Any exception is handled here: a missing file, a file shorter than the header, or
            ' the count checks above. The reader is closed only if File.Open succeeded, and the
            ' structure is returned as filled so far, with fields not yet reached keeping their
            ' default values.
            If FileRead IsNot Nothing Then FileRead.Close()
            Return EventHead
        End Try

    End Function
    ''' <param name="Data">, "?date?time?msec</param>
    ''' <param name="_Date">?date</param>
    ''' <param name="_Time">?time</param>
    ''' <param name="_mSec">?msec</param>
    Friend Function fromEventTime(ByVal Data As String, Optional ByVal _Date As Boolean = True, Optional ByVal _Time As Boolean = True, Optional ByVal _mSec As Boolean = True) As String
        Dim Str As String
        Dim strArray() As String = Data.Split("-")
        If _Date Then
            Str = "20" + strArray(0) + "-" + strArray(1) + "-" + strArray(2) + " "
        Else
            Str = ""
        End If

        If _Time Then
            Str = Str + strArray(3) + ":" + strArray(4) + ":" + strArray(5)
        End If

        If _mSec Then
            ' The two millisecond bytes are joined and passed through Val, so "01-23" gives
            ' ".123". Three digits are kept, so "00-05" gives ".005".
            Str = Str + "." & Format(Val(strArray(6) + strArray(7)), "000")
        End If

        Return Trim(Str)
    End Function
    ''' <summary>
    ''' Turns a rec string into a count and a unit letter. For "1E-01", CInt("&amp;h1E") gives 30,
    ''' and unit code "01" appends " m", giving "30 m". Code "00" gives seconds and "02" gives
    ''' hours. Any other unit code returns the number alone.
    ''' </summary>
    Friend Function fromREC(ByVal Data As String) As String
        Dim recString As String
        Dim strArray() As String = Data.Split("-")

        recString = Val(CInt("&h" + strArray(0)))

        Select Case strArray(1)
            Case "00"
                recString = recString + " s"
            Case "01"
                recString = recString + " m"
            Case "02"
                recString = recString + " h"
            Case Else
        End Select
        Return recString
    End Function
    ''' <summary>
    ''' Converts the same rec string to a number of seconds, returned as a string. For "1E-01", the
    ''' result is 30 * 60, so "1800"; unit code "02" multiplies by 3600. An unknown unit code
    ''' returns the raw count unchanged. The multiplication works on a String variable through
    ''' implicit conversion.
    ''' </summary>
    Friend Function fromREC_Value(ByVal Data As String) As String
        Dim recString As String
        Dim strArray() As String = Data.Split("-")

        recString = CInt("&h" + strArray(0))

        Select Case strArray(1)
            Case "00"
                recString = recString * 1
            Case "01"
                recString = recString * 60
            Case "02"
                recString = recString * 3600
            Case Else
        End Select
        Return recString
    End Function
    ''' <summary>
    ''' Data is a one-byte code string from ReadFile, such as "03", which gives "GEOTRIG". Any code
    ''' outside "00" to "07" returns an empty string.
    ''' </summary>
    Friend Function fromMeasureMode(ByVal Data As String) As String
        Dim Str As String = ""
        Select Case Data
            Case "00"
                ' Manual
                Str = "MANUAL"
            Case "01"
                ' Continue
                Str = "CONTINUE"
            Case "02"
                ' Histogram
                Str = "HISTOGRAM"
            Case "03"
                ' Geotrig
                Str = "GEOTRIG"
            Case "04"
                ' Mictrig(L)
                Str = "MICTRIG_L"
            Case "05"
                ' Mictrig(A)
                Str = "MICTRIG_A"
            Case "06"
                ' Mictrig(C)
                Str = "MICTRIG_C"
            Case "07"
                ' Ecotrig
                Str = "ECOTRIG"
            Case Else
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Maps the unit code to a label. Any code other than "00" or "01" returns an empty string.
    ''' </summary>
    Friend Function fromUnit(ByVal Data As String) As String
        Dim Str As String = ""
        Select Case Data
            Case "00"
                Str = "METRIC"
            Case "01"
                Str = "IMPERIAL"
            Case Else
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Maps the first printer option code to a label. Any code other than "00" or "01" returns an
    ''' empty string.
    ''' </summary>
    Friend Function fromPrint_Option1(ByVal Data As String) As String
        Dim Str As String = ""
        Select Case Data
            Case "00"
                Str = "GEO"
            Case "01"
                Str = "ECO"
            Case Else
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Maps the second printer option code to a weighting label. Any code other than "00" to "02"
    ''' returns an empty string.
    ''' </summary>
    Friend Function fromPrint_Option2(ByVal Data As String) As String
        Dim Str As String = ""
        Select Case Data
            Case "00"
                Str = "dB(A)"
            Case "01"
                Str = "dB(C)"
            Case "02"
                Str = "dB(L)"
            Case Else
        End Select
        Return Str
    End Function

    ''' <summary>
    ''' Val accepts the "&amp;h" prefix, so "0F-00" gives 15, and then "15 m". Unlike fromREC, unit
    ''' code "00" means minutes here and "01" means hours. Any other unit code returns the number
    ''' alone.
    ''' </summary>
    Friend Function fromTi(ByVal Data As String) As String
        Dim tiString As String
        Dim strArray() As String = Data.Split("-")

        tiString = Val("&h" + strArray(0))

        Select Case strArray(1)
            Case "00"
                tiString = tiString + " m"
            Case "01"
                tiString = tiString + " h"
            Case Else
        End Select
        Return tiString
    End Function
    ''' <summary>
    ''' Gives the same interval in seconds, as a string. "0F-00" gives 900 and "0F-01" gives 54000.
    ''' An unknown unit code returns the raw count.
    ''' </summary>
    Friend Function fromTi_Value(ByVal Data As String) As String
        Dim tiString As String
        Dim strArray() As String = Data.Split("-")

        tiString = Val("&h" + strArray(0))

        Select Case strArray(1)
            Case "00"
                tiString = tiString * 60
            Case "01"
                tiString = tiString * 3600
            Case Else
        End Select
        Return tiString
    End Function

    ''' <summary>
    ''' Maps the sampling code to its number as text. Any code other than "00" to "02" returns an
    ''' empty string.
    ''' </summary>
    Friend Function fromSampling(ByVal Data As String) As String
        Dim Str As String = ""
        Select Case Data
            Case "00"
                Str = "1024"
            Case "01"
                Str = "2048"
            Case "02"
                Str = "4096"
            Case Else
        End Select
        Return Str
    End Function

    Friend Function fromIP(ByVal Data As String) As String
        Dim ipString As String
        Dim strArray() As String = Data.Split("-")

        ipString = CInt("&h" + strArray(0)) & "." & _
                    CInt("&h" + strArray(1)) & "." & _
                    CInt("&h" + strArray(2)) & "." & _
                    CInt("&h" + strArray(3))

        Return ipString
    End Function

End Module
