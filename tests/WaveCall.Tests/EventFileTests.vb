''' <summary>
''' Checks that an event written by Main_Module.WriteFile reads back through
''' EnDecord_Module.ReadFile with the same values, and that its coded fields decode through the
''' from* helpers. It also checks that rewriting a file with a shorter event leaves no stale tail
''' bytes, that an IP which cannot be parsed makes the write throw, and that a truncated file still
''' gives its header while its raw data stays Nothing.
''' </summary>
Public Class EventFileTests

    <Fact>
    Sub WrittenEventReadsBackWithDecodedCodes()
        Dim folder = NewTempFolder()
        Dim fileName = WriteEvent(folder, "102030.txt", MakeEvent("3"))

        Dim head = EnDecord_Module.ReadFile(fileName, True)

        ' 4.5 is exact as a Single, so plain equality holds.
        Assert.Equal(4.5F, head.Result.z_pzv)
        Assert.Equal("PROJECT-1", head.parameter.project)
        Assert.Equal("SITE-A   ", head.parameter.location)
        Assert.Equal(123456, head.ProductNo)
        Assert.Equal("20240101", head.CalibrationDate)
        Assert.Equal(1024, head.RawData.Geo_Z.Length)
        ' MakeEvent built Geo_Z with Wave(1024, 4.5, 40, 1024), so calling Wave again with the
        ' same arguments gives the expected sample 7.
        Assert.Equal(CSng(EventFiles.Wave(1024, 4.5, 40, 1024)(7)), CSng(head.RawData.Geo_Z(7)))
        ' The last two dash parts become milliseconds: 01 and 23 give .123, and 00 and 05 give
        ' .005.
        Assert.Equal("2024-01-02 10:20:30.123", EnDecord_Module.fromEventTime(head.Result.EventTime))
        Assert.Equal("2024-01-02 10:20:30.005", EnDecord_Module.fromEventTime("24-01-02-10-20-30-00-05"))
        Assert.Equal(5000, head.parameter.port)
        ' The code "30-0" decodes to 30 seconds, and "10-1" decodes to 10 hours, which is 36000
        ' seconds.
        Assert.Equal("30 s", EnDecord_Module.fromREC(head.parameter.rec))
        Assert.Equal("30", EnDecord_Module.fromREC_Value(head.parameter.rec))
        Assert.Equal("10 h", EnDecord_Module.fromTi(head.parameter.ti))
        Assert.Equal("36000", EnDecord_Module.fromTi_Value(head.parameter.ti))
        Assert.Equal("GEOTRIG", EnDecord_Module.fromMeasureMode(head.parameter.measmode))
        Assert.Equal("1024", EnDecord_Module.fromSampling(head.parameter.sampling))
        Assert.Equal("192.168.0.10", EnDecord_Module.fromIP(head.parameter.ip))
    End Sub

    <Fact>
    Sub RewritingWithFewerSamplesLeavesNoOldBytesAndAFailedWriteThrows()
        Dim folder = NewTempFolder()
        Dim fileName = WriteEvent(folder, "e.txt", MakeEvent("3"))
        ' A file written once with the shorter histogram event (60 values an axis instead of 1024
        ' a channel) serves as the expected bytes.
        Dim fresh = WriteEvent(folder, "fresh.txt", MakeEvent("2"))

        ' Overwrites the longer geotrig file in place. The byte equality below holds only if the
        ' old tail was cut off.
        WriteEvent(folder, "e.txt", MakeEvent("2"))

        Assert.Equal(File.ReadAllBytes(fresh), File.ReadAllBytes(fileName))
        Dim bad = MakeEvent("2")
        bad.parameter.ip = "not-an-ip"
        ' ThrowsAny accepts any exception type, so only the fact that the write failed is checked.
        Assert.ThrowsAny(Of Exception)(Sub() WriteEvent(folder, "bad.txt", bad))
    End Sub

    <Fact>
    Sub FileTooShortForItsCountsGivesHeaderWithoutRawData()
        Dim folder = NewTempFolder()
        Dim fileName = WriteEvent(folder, "short.txt", MakeEvent("0"))
        Dim bytes = File.ReadAllBytes(fileName)
        ' Measmode "0" takes the velocity branch with 1024 samples a channel. Dropping the last
        ' 100 bytes leaves less data than the counts in the header call for.
        File.WriteAllBytes(fileName, bytes.Take(bytes.Length - 100).ToArray())

        Dim head = EnDecord_Module.ReadFile(fileName, True)

        Assert.Equal("PROJECT-1", head.parameter.project)
        ' The count is still read from the header even though the samples it names are missing.
        Assert.Equal(1024, head.geo_z_NumOfEvents)
        Assert.Null(head.RawData.Geo_Z)
    End Sub

End Class
