' Holds the program's shared settings and device readouts, the structures for one measurement
' event, and helpers that work on a flat binary event file. WriteFile turns an stEventHead into
' one byte stream and writes it to a file. The stream holds the numeric results, then the
' dash-separated byte lists and the four plain ASCII text fields, then the self-test codes and the
' sample counts, and last the raw sample arrays. SetProject, SetCompany, SetUserName and
' SetLocation reopen such a file and overwrite one 9-byte text slot at a fixed offset (371, 380,
' 389 or 398), so they rely on WriteFile's field order. GetDataTableFromDGV copies a grid into a
' DataTable, and Revision maps a frequency to a stepped correction value.
Imports NationalInstruments.UI.WindowsForms

Module Main_Module

    Public INIControl As New IniFileClass("mainconfig")

    Public LOG_ENABLE As Boolean
    Public RoundPoint As Int32 = 4
    Public HistoCalibration As Double
    Public SystemConfig As stSystemConfig
    Public ReturnInfo As stReturnInfo
    Public RealInfo As stReturnInfo
    Public WCDMAInfo As stWCDMA_INFO
    Public ReturnRealPath As stReturnRealPath

    ''' <summary>
    ''' Device status and settings kept as display text. ReadFlag sits beside the values so callers
    ''' can mark whether a read filled them in.
    ''' </summary>
    Structure stReturnInfo

        ''' <summary>
        ''' 機器日期
        ''' </summary>
        Public dTime As String

        ''' <summary>
        ''' 機器電池電壓
        ''' </summary>
        Public Battery As String

        ''' <summary>
        ''' 專案名
        ''' </summary>
        Public ProjectName As String

        ''' <summary>
        ''' 公司名
        ''' </summary>
        Public CompanyName As String

        ''' <summary>
        ''' 使用者名
        ''' </summary>
        Public UserName As String

        ''' <summary>
        ''' 拍攝位置
        ''' </summary>
        Public Location As String

        ''' <summary>
        ''' 隨身碟大小
        ''' </summary>
        Public USBSize As String
        Public UsedUSB As String

        ''' <summary>
        ''' 隨身碟資料儲存筆數
        ''' </summary>
        Public USBEventCount As String
        Public RecordTime, MeasureMode, Unit As String
        Public GeoTrigger, EcoTrigger, MicTrigger As String
        Public Ti, Sampling As String
        Public IP, Port As String

        Public SelfX, SelfY, SelfZ, SelfMic As String
        Public ReadFlag As Boolean

    End Structure

    Structure stReturnRealPath
        Dim ReadFlag As Boolean
        Dim PathName As String
    End Structure

    Structure stSystemConfig
        Dim IP As String
        Dim PORT As String
        Dim ID As String
        Dim PASS As String
        Dim ProductNO As String
        Dim CalibrateDate As String

    End Structure

    Structure stSD
        ''' <summary>
        ''' 計算日期
        ''' </summary>
        Dim dDate As String

        ''' <summary>
        ''' 機器序號
        ''' </summary>
        Dim Serial As String

        ''' <summary>
        ''' 來源三方向震度峰值
        ''' </summary>
        Dim TranPeak, VertPeak, LongPeak, MicPeak As Double

        ''' <summary>
        ''' 標準差
        ''' </summary>
        Dim SD As Double

        ''' <summary>
        ''' PPV頻率
        ''' </summary>
        Dim PPV As Double

        ''' <summary>
        ''' 地裡位置
        ''' </summary>
        Dim Location As String

    End Structure

    Public Structure stWCDMA_INFO
        Public TI As String
        Public IP As String
        Public PORT As String
        Public TI_ReadFlag As Boolean
        Public IP_ReadFlag As Boolean
    End Structure

    Structure stMax_Velocity
        ''' <summary>
        ''' 來源檔案名稱
        ''' </summary>
        Dim FileName As String

        ''' <summary>
        ''' 該事件發生的時間
        ''' </summary>
        Dim dTime As Date
        Dim XValue As Double
        Dim YValue As Double
        Dim ZValue As Double
        Dim Vector As Double
        Dim Sound As Double
    End Structure

    Public Structure stDpm
        Public Freq As Double
        Public Value As Double
    End Structure

    ''' <summary>
    ''' Sample arrays for one event. WriteFile takes how many elements to write from the matching
    ''' *_NumOfEvents count in stEventHead, not from the array length, and it narrows each Double to
    ''' a 4-byte Single.
    ''' </summary>
    Structure stRawData
        Dim Geo_X() As Double
        Dim Geo_Y() As Double
        Dim Geo_Z() As Double
        Dim Geo_dBl() As Double
        Dim Eco_X() As Double
        Dim Eco_Y() As Double
        Dim Eco_Z() As Double
        Dim Eco_dbl() As Double
        Dim Eco_dba() As Double
        Dim Eco_dbc() As Double
        Dim Histo_X() As Double
        Dim Histo_Y() As Double
        Dim Histo_Z() As Double
    End Structure

    ''' <summary>
    ''' Recording parameters. In WriteFile, rec, measmode, unit, the two printer options, ti and
    ''' sampling are dash-separated decimal byte lists. project, company, user and location are raw
    ''' ASCII. ip is a dash-separated list of numbers, and port is written as a 2-byte Short.
    ''' </summary>
    Structure stParameter
        Dim rec As String
        Dim measmode As String
        Dim unit As String
        Dim printer_option1 As String
        Dim printer_option2 As String
        Dim geotrig As Single
        Dim ecotrig As Single
        Dim mictrig As Single
        Dim ti As String
        Dim sampling As String
        Dim project As String
        Dim company As String
        Dim user As String
        Dim location As String
        Dim ip As String
        Dim port As Integer
    End Structure

    ''' <summary>
    ''' Result values for one event. WriteFile writes the numeric fields in declaration order: each
    ''' Single and Integer takes 4 bytes and each Leq Double takes 8. All of the numeric fields
    ''' before EventTime together take 288 bytes.
    ''' </summary>
    Structure stResultData
        Dim x_dBV As Single
        Dim y_dBV As Single
        Dim z_dBV As Single
        Dim x_pzv As Single
        Dim y_pzv As Single
        Dim z_pzv As Single
        Dim vecsum As Single
        Dim vptime As Integer
        Dim dBL_pv As Single
        Dim x_Leq As Double
        Dim y_Leq As Double
        Dim z_Leq As Double
        Dim x_Lmin As Single
        Dim y_Lmin As Single
        Dim z_Lmin As Single
        Dim x_Lmax As Single
        Dim y_Lmax As Single
        Dim z_Lmax As Single
        Dim x_L05 As Single
        Dim x_L10 As Single
        Dim x_L50 As Single
        Dim x_L90 As Single
        Dim x_L95 As Single
        Dim y_L05 As Single
        Dim y_L10 As Single
        Dim y_L50 As Single
        Dim y_L90 As Single
        Dim y_L95 As Single
        Dim z_L05 As Single
        Dim z_L10 As Single
        Dim z_L50 As Single
        Dim z_L90 As Single
        Dim z_L95 As Single
        Dim dBA_Leq As Double
        Dim dBA_Lp As Single
        Dim dBA_Lmax As Single
        Dim dBA_Lmin As Single
        Dim dBA_L05 As Single
        Dim dBA_L10 As Single
        Dim dBA_L50 As Single
        Dim dBA_L90 As Single
        Dim dBA_L95 As Single
        Dim dBC_Leq As Double
        Dim dBC_Lp As Single
        Dim dBC_Lmax As Single
        Dim dBC_Lmin As Single
        Dim dBC_L05 As Single
        Dim dBC_L10 As Single
        Dim dBC_L50 As Single
        Dim dBC_L90 As Single
        Dim dBC_L95 As Single
        Dim dBL_Leq As Double
        Dim dBL_Lp As Single
        Dim dBL_Lmax As Single
        Dim dBL_Lmin As Single
        Dim dBL_L05 As Single
        Dim dBL_L10 As Single
        Dim dBL_L50 As Single
        Dim dBL_L90 As Single
        Dim dBL_L95 As Single
        Dim x_frq As Single
        Dim y_frq As Single
        Dim z_frq As Single
        Dim x_time As Integer
        Dim y_time As Integer
        Dim z_time As Integer
        ''' <summary>
        ''' Dash-separated hexadecimal bytes. For example "17-0A-1F" becomes the bytes 23, 10 and 31
        ''' in WriteFile.
        ''' </summary>
        Dim EventTime As String
        ''' <summary>
        ''' Dash-separated decimal bytes, one output byte per piece.
        ''' </summary>
        Dim rec As String
    End Structure

    ''' <summary>
    ''' 事件資料對象
    ''' </summary>
    Friend Structure stEventHead
        Dim Result As stResultData
        Dim histo_max_dbv_x As Single
        Dim histo_max_dbv_y As Single
        Dim histo_max_dbv_z As Single
        Dim histo_max_mms_x As Single
        Dim histo_max_mms_y As Single
        Dim histo_max_mms_z As Single
        Dim histo_max_dbl As Single
        Dim histo_max_dba As Single
        Dim histo_max_dbc As Single
        Dim totalmemory As Single
        ''' <summary>
        ''' Written as a 4-byte Integer through CInt, so a value above Integer.MaxValue raises an
        ''' OverflowException in WriteFile.
        ''' </summary>
        Dim usedmemory As Long
        ''' <summary>
        ''' Written through CUInt, so a negative count raises an OverflowException in WriteFile.
        ''' </summary>
        Dim NumOfEventsInUSB As Integer
        Dim battery As Single
        Dim parameter As stParameter

        ''' <summary>
        ''' New FW Board Self-Test Result 1,2,3,4...etc insteadof P,F
        ''' </summary>
        Dim x_SelfTestResult As String
        Dim y_SelfTestResult As String
        Dim z_SelfTestResult As String
        Dim mic_SelfTestResult As String
        ''' <summary>
        ''' Get Geo Mode Flag 0: 3 Axis / 1: Captain Mode
        ''' </summary>
        Dim GeoMode As String

        ''' <summary>
        ''' Product Code
        ''' </summary>
        Dim ProductNo As Integer
        ''' <summary>
        ''' yyymmdd the day when calibration is done
        ''' </summary>
        Dim CalibrationDate As String


        ''' <summary>
        ''' =0: No Data Record
        ''' </summary>
        Dim geo_x_NumOfEvents As Integer
        Dim geo_y_NumOfEvents As Integer
        Dim geo_z_NumOfEvents As Integer
        Dim geo_dbl_NumOfEvents As Integer
        Dim eco_x_NumOfEvents As Integer
        Dim eco_y_NumOfEvents As Integer
        Dim eco_z_NumOfEvents As Integer
        Dim eco_dbl_NumOfEvents As Integer
        Dim eco_dba_NumOfEvents As Integer
        Dim eco_dbc_NumOfEvents As Integer
        Dim histo_x_mms_NumOfEvents As Integer
        Dim histo_y_mms_NumOfEvents As Integer
        Dim histo_z_mms_NumOfEvents As Integer
        ''' <summary>
        ''' Each array must hold at least as many elements as its count field above, or WriteFile
        ''' fails with an index error.
        ''' </summary>
        Dim RawData As stRawData
    End Structure

    ''' <summary>
    ''' Builds the whole record in memory first and opens the file only after every field has
    ''' converted. Because of that, a bad field never leaves a partly written file behind. The
    ''' output has no headers or separators. A reader has to know each variable-length field's size
    ''' from the same strings, and must take the sample counts, which come before the sample data,
    ''' to size the arrays.
    ''' </summary>
    Friend Sub WriteFile(ByVal FileName As String, ByVal mData As stEventHead, ByVal NewFile As Boolean)
        Dim bw As System.IO.BinaryWriter = Nothing

        Dim byteArray() As Byte

        Dim lByte As New System.Collections.Generic.List(Of Byte)
        Dim mData1 As New stEventHead

        mData1 = mData

        ' Any exception, including a failed conversion or a file error, closes the file and goes
        ' on to the caller.
        Try
            ' BitConverter gives the bytes in the machine's byte order, which is little-endian on
            ' x86 and x64. Offsets are counted from the first byte here: the numeric Result block
            ' takes bytes 0 to 287.
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_dBV))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_dBV))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_dBV))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_pzv))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_pzv))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_pzv))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.vecsum))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.vptime))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_pv))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_Lp))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBA_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_Lp))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBC_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_Leq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_Lp))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_Lmax))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_Lmin))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_L05))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_L10))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_L50))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_L90))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.dBL_L95))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_frq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_frq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_frq))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.x_time))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.y_time))
            lByte.AddRange(BitConverter.GetBytes(mData1.Result.z_time))
            Dim ary() As String
            Dim i As Integer
            ' Each piece gets a "&h" prefix so CByte reads it as hexadecimal. A piece above FF
            ' overflows. An empty EventTime splits into one empty piece, which cannot be converted
            ' and throws.
            ary = Split(mData1.Result.EventTime, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte("&h" & ary(i)))
            Next

            ' Unlike EventTime, these pieces are read as decimal. Each one must fall in 0 to 255,
            ' or CByte throws.
            ary = Split(mData1.Result.rec, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ' The nine histogram maxima, the memory figures, the event count and the battery value
            ' take 52 bytes together.
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dbv_x))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dbv_y))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dbv_z))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_mms_x))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_mms_y))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_mms_z))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dbl))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dba))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_max_dbc))
            lByte.AddRange(BitConverter.GetBytes(mData1.totalmemory))
            ' usedmemory is a Long, but only 4 bytes are written for it.
            lByte.AddRange(BitConverter.GetBytes(CInt(mData1.usedmemory)))
            lByte.AddRange(BitConverter.GetBytes(CUInt(mData1.NumOfEventsInUSB)))
            lByte.AddRange(BitConverter.GetBytes(mData1.battery))

            ' The five parameter lists below use the same decimal byte conversion as Result.rec.
            ' Each piece adds exactly one byte, so the total length depends on the strings.
            ary = Split(mData1.parameter.rec, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ary = Split(mData1.parameter.measmode, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ary = Split(mData1.parameter.unit, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ary = Split(mData1.parameter.printer_option1, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ary = Split(mData1.parameter.printer_option2, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ' The three trigger levels are Singles and take 12 bytes together.
            lByte.AddRange(BitConverter.GetBytes(mData1.parameter.geotrig))
            lByte.AddRange(BitConverter.GetBytes(mData1.parameter.ecotrig))
            lByte.AddRange(BitConverter.GetBytes(mData1.parameter.mictrig))

            ary = Split(mData1.parameter.ti, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ary = Split(mData1.parameter.sampling, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(ary(i)))
            Next

            ' project starts where SetProject writes, at offset 371, only if the nine
            ' dash-separated fields written before it come to 19 bytes in total: 288 + 52 + 12 +
            ' 19 = 371. The four text fields are written unpadded, so the slots at 380, 389 and
            ' 398 line up only when each field is exactly 9 ASCII characters.
            byteArray = System.Text.Encoding.ASCII.GetBytes(mData1.parameter.project)
            lByte.AddRange(byteArray)

            byteArray = System.Text.Encoding.ASCII.GetBytes(mData1.parameter.company)
            lByte.AddRange(byteArray)

            byteArray = System.Text.Encoding.ASCII.GetBytes(mData1.parameter.user)
            lByte.AddRange(byteArray)

            byteArray = System.Text.Encoding.ASCII.GetBytes(mData1.parameter.location)
            lByte.AddRange(byteArray)

            ' IP parts are separated by dashes, not dots. CInt first turns each piece into a
            ' number, then CByte keeps it only if it is in 0 to 255.
            ary = Split(mData1.parameter.ip, "-")
            ReDim byteArray(ary.Length - 1)
            For i = 0 To ary.Length - 1
                lByte.Add(CByte(CInt(ary(i))))
            Next

            ' The port takes 2 bytes. Values above 32767 overflow the Short conversion. For
            ' example, 502 gives the bytes F6 01.
            lByte.AddRange(BitConverter.GetBytes(CShort(mData1.parameter.port)))
            ' Each self-test result and GeoMode must be numeric text, such as "1", that fits in
            ' one byte. A letter code makes CByte throw.
            lByte.Add(CByte(mData1.x_SelfTestResult))
            lByte.Add(CByte(mData1.y_SelfTestResult))
            lByte.Add(CByte(mData1.z_SelfTestResult))
            lByte.Add(CByte(mData1.mic_SelfTestResult))
            lByte.Add(CByte(mData1.GeoMode))

            ' ProductNo takes 4 bytes. CalibrationDate follows as unpadded ASCII, so its length
            ' moves every later field.
            lByte.AddRange(BitConverter.GetBytes(mData1.ProductNo))
            byteArray = System.Text.Encoding.ASCII.GetBytes(mData1.CalibrationDate)
            lByte.AddRange(byteArray)

            ' The 13 counts, 52 bytes, come before the sample data they describe.
            lByte.AddRange(BitConverter.GetBytes(mData1.geo_x_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.geo_y_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.geo_z_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.geo_dbl_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_x_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_y_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_z_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_dbl_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_dba_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.eco_dbc_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_x_mms_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_y_mms_NumOfEvents))
            lByte.AddRange(BitConverter.GetBytes(mData1.histo_z_mms_NumOfEvents))

            ' A count of zero or less skips its loop, so no bytes are written for that channel.
            For i = 0 To mData1.geo_x_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Geo_X(i))))
            Next

            For i = 0 To mData1.geo_y_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Geo_Y(i))))
            Next

            For i = 0 To mData1.geo_z_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Geo_Z(i))))
            Next

            For i = 0 To mData1.geo_dbl_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Geo_dBl(i))))
            Next

            For i = 0 To mData1.eco_x_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_X(i))))
            Next

            For i = 0 To mData1.eco_y_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_Y(i))))
            Next

            For i = 0 To mData1.eco_z_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_Z(i))))
            Next

            For i = 0 To mData1.eco_dbl_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_dbl(i))))
            Next

            For i = 0 To mData1.eco_dba_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_dba(i))))
            Next

            For i = 0 To mData1.eco_dbc_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Eco_dbc(i))))
            Next

            For i = 0 To mData1.histo_x_mms_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Histo_X(i))))
            Next

            For i = 0 To mData1.histo_y_mms_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Histo_Y(i))))
            Next

            For i = 0 To mData1.histo_z_mms_NumOfEvents - 1
                lByte.AddRange(BitConverter.GetBytes(CSng(mData1.RawData.Histo_Z(i))))
            Next

            Debug.Print(CStr(lByte.Count))
            ' FileMode.Create truncates an existing file, so the new record fully replaces any
            ' earlier content.
            bw = New System.IO.BinaryWriter(System.IO.File.Open(FileName, IO.FileMode.Create))
            bw.Write(lByte.ToArray())
            bw.Close()


        Catch ex As Exception
            ' Closes any writer that was opened and rethrows the original exception to the caller.
            If bw IsNot Nothing Then bw.Close()
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Overwrites the 9-byte project slot at offset 371 of a file laid out by WriteFile. It reads
    ''' the whole file into memory, patches the slot and writes back the same number of bytes. The
    ''' file keeps its length, and every other byte stays as it was. The file must be at least 380
    ''' bytes long.
    ''' </summary>
    Public Sub SetProject(FileName As String, Value As String)
        Dim br As System.IO.BinaryReader = Nothing
        Dim bw As System.IO.BinaryWriter = Nothing

        br = New System.IO.BinaryReader(System.IO.File.Open(FileName, IO.FileMode.Open))
        Dim i As Integer
        ' VB evaluates the For end value once, so appending inside the loop does not move the
        ' bound. "ABC" (length 3) runs i from 0 to 5 and gains 6 spaces, giving 9 characters. An
        ' empty value becomes 9 spaces. A value of 9 or more characters is left as is, and only
        ' its first 9 bytes are copied below.
        For i = 0 To 8 - Value.Length
            Value = Value & " "
        Next
        Dim valueBytes() As Byte
        ' Characters outside ASCII are turned into '?' by the encoder, so each character still
        ' maps to exactly one byte.
        valueBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Value)
        Dim fileBytes As Byte()
        fileBytes = br.ReadBytes(CInt(br.BaseStream.Length))
        i = 0
        ' Copies exactly 9 bytes, offsets 371 to 379. Longer values are cut off at that point.
        For i = 0 To 8
            fileBytes(371 + i) = valueBytes(i)
        Next

        br.Close()

        ' OpenOrCreate does not truncate, but the array written back has the same length as the
        ' file that was read, so the whole file is replaced in place.
        bw = New System.IO.BinaryWriter(System.IO.File.Open(FileName, IO.FileMode.OpenOrCreate))
        bw.Write(fileBytes)
        bw.Close()

    End Sub

    ''' <summary>
    ''' Same read-patch-write steps as SetProject, for the company slot at offsets 380 to 388. The
    ''' file must be at least 389 bytes long.
    ''' </summary>
    Public Sub SetCompany(FileName As String, Value As String)
        Dim br As System.IO.BinaryReader = Nothing
        Dim bw As System.IO.BinaryWriter = Nothing

        br = New System.IO.BinaryReader(System.IO.File.Open(FileName, IO.FileMode.Open))
        Dim i As Integer
        For i = 0 To 8 - Value.Length
            Value = Value & " "
        Next
        Dim valueBytes() As Byte
        valueBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Value)
        Dim fileBytes As Byte()
        fileBytes = br.ReadBytes(CInt(br.BaseStream.Length))
        i = 0
        For i = 0 To 8
            fileBytes(380 + i) = valueBytes(i)
        Next

        br.Close()

        bw = New System.IO.BinaryWriter(System.IO.File.Open(FileName, IO.FileMode.OpenOrCreate))
        bw.Write(fileBytes)
        bw.Close()

    End Sub
    ''' <summary>
    ''' Same read-patch-write steps as SetProject, for the user slot at offsets 389 to 397. The file
    ''' must be at least 398 bytes long.
    ''' </summary>
    Public Sub SetUserName(FileName As String, Value As String)
        Dim br As System.IO.BinaryReader = Nothing
        Dim bw As System.IO.BinaryWriter = Nothing

        br = New System.IO.BinaryReader(System.IO.File.Open(FileName, IO.FileMode.Open))
        Dim i As Integer
        For i = 0 To 8 - Value.Length
            Value = Value & " "
        Next
        Dim valueBytes() As Byte
        valueBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Value)
        Dim fileBytes As Byte()
        fileBytes = br.ReadBytes(CInt(br.BaseStream.Length))
        i = 0
        For i = 0 To 8
            fileBytes(389 + i) = valueBytes(i)
        Next

        br.Close()

        bw = New System.IO.BinaryWriter(System.IO.File.Open(FileName, IO.FileMode.OpenOrCreate))
        bw.Write(fileBytes)
        bw.Close()

    End Sub


    ''' <summary>
    ''' Same read-patch-write steps as SetProject, for the location slot at offsets 398 to 406. The
    ''' file must be at least 407 bytes long.
    ''' </summary>
    Public Sub SetLocation(FileName As String, Value As String)
        Dim br As System.IO.BinaryReader = Nothing
        Dim bw As System.IO.BinaryWriter = Nothing

        br = New System.IO.BinaryReader(System.IO.File.Open(FileName, IO.FileMode.Open))
        Dim i As Integer
        For i = 0 To 8 - Value.Length
            Value = Value & " "
        Next
        Dim valueBytes() As Byte
        valueBytes = System.Text.ASCIIEncoding.ASCII.GetBytes(Value)
        Dim fileBytes As Byte()
        fileBytes = br.ReadBytes(CInt(br.BaseStream.Length))
        i = 0
        For i = 0 To 8
            fileBytes(398 + i) = valueBytes(i)
        Next

        br.Close()

        bw = New System.IO.BinaryWriter(System.IO.File.Open(FileName, IO.FileMode.OpenOrCreate))
        bw.Write(fileBytes)
        bw.Close()


    End Sub


    ''' <summary>
    ''' Copies a grid into a new DataTable, one column per grid column in grid order, with the grid
    ''' column Name as the column name, and one row per grid row.
    ''' </summary>
    Function GetDataTableFromDGV(ByVal DGV As DataGridView) As DataTable
        Dim dt As New DataTable
        For Each column As DataGridViewColumn In DGV.Columns
            ' Adding a column by name alone gives it the default String type.
            dt.Columns.Add(column.Name)
        Next
        ' One buffer is reused for every row. DataRowCollection.Add copies the values into the new
        ' row, so later rows do not change earlier ones.
        Dim CellValues(DGV.Columns.Count - 1) As Object
        ' DGV.Rows also contains the grid's blank new-entry row when the grid allows adding rows.
        ' Its empty cells are added as a row of null values.
        For Each row As DataGridViewRow In DGV.Rows
            For i As Integer = 0 To row.Cells.Count - 1
                CellValues(i) = row.Cells(i).Value
            Next
            dt.Rows.Add(CellValues)
        Next
        Return dt
    End Function

    ''' <summary>
    ''' 震度修正計算
    ''' </summary>
    Function Revision(ByVal Freq As Double) As Double
        ' Paired tables: Vec_Val(i) is the value for frequencies up to and including Vec_Freq(i).
        ' The breakpoints must stay in ascending order for the first-match search below to work.
        Dim Vec_Freq() As Double = {25.1, 46.6, 93.1, 185.1, 375.1, 750.1, 1500.1, 3000.1, 6000.1, 10000.1, 10000.2}
        Dim Vec_Val() As Double = {-50.5,
                   -39.4,
                   -26.2,
                   -16.1,
                   -8.6,
                   -3.2,
                   0,
                   1.2,
                   1,
                   -1.1,
                   -4.3}
        Dim i As Integer
        ' Returns at the first breakpoint at or above Freq, which gives a step function. For Freq
        ' = 100, the checks against 25.1, 46.6 and 93.1 fail and 185.1 matches, so the result is
        ' -16.1. Any Freq up to 25.1, including zero and negative values, gives -50.5.
        For i = 0 To Vec_Freq.Length - 1

            If Freq <= Vec_Freq(i) Then
                Return Vec_Val(i)
            End If

        Next

        ' Reached when Freq is above every breakpoint, for example 20000, or when it is NaN,
        ' because every comparison with NaN is false. Either way the result is -4.3.
        Return Vec_Val.Last

    End Function


End Module
