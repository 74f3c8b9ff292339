Imports Sheet = FensaRia.SheetInfo

Public Class ExportTests

    Private Shared Function NewFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "fensaria_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Return dir
    End Function

    ''' <summary>
    ''' A 3210 x 2250 sheet with trims 5 (X) and 10 (Y) and two cuts, exported for the Bavelloni
    ''' Syncro: the .cut program holds the header, the trim cuts and each cut started from the
    ''' end nearer to where the previous one finished.
    ''' </summary>
    <Fact>
    Public Sub BavelloniSyncro_WritesTheNum1040Program()
        Dim dir As String = NewFolder()
        Dim fr As New FensaRia.FensaRia
        Dim cuts = {New FensaRia.Cut(1000, 0, 1000, 2250, 4), New FensaRia.Cut(0, 1200, 1000, 1200, 4)}
        fr.infoSheet = {New Sheet(0, 3210, 2250, 0.8, 2, cuts, 0, New FensaRia.Piece() {}, 0, New FensaRia.Waste() {}, "", 5, 10)}
        fr.indexListaDeChapas = {0}

        Dim filename As String = ""
        Using New DialogDriver()
            fr.Bavelloni_Syncro("1/1", dir, "123", 1, 6, "FLOAT6", Nothing, filename)
        End Using

        Assert.Equal(Path.Combine(dir, "123.cut"), filename)
        Assert.Equal({
            "%1",
            "N1(00000123___1)",
            "N2E30000=32200E30001=2255E30002=0006",
            "N3E30003=0001E30005=0000",
            "N4E30004=0            ",
            "N5(FLOAT6          )",
            "(NUM 1040)",
            "E10028=0",
            "G77H9100",
            "M96",
            "G77N10N12",
            "G79E20002=0N6",
            "E30004=E30004+1",
            "G76N4N4",
            "N6G77H9101",
            "M02",
            "N10",
            "G53",
            "L918=0",
            "L6=10.0L7=0.0L8=90L13=10.0L14=2255.0G77H9030",
            "L6=1010.0L7=2255.0L8=90L13=1010.0L14=5.0G77H9030",
            "L6=1010.0L7=1205.0L8=0L13=10.0L14=1205.0G77H9030",
            "L6=3220.0L7=5.0L8=0L13=10.0L14=5.0G77H9030",
            "N12",
            Chr(19)}, File.ReadAllLines(filename))
    End Sub

    ''' <summary>
    ''' The same sheet exported for the Turomas: the header sizes and the left trim cut add each
    ''' trim to its own axis, as the cuts do.
    ''' </summary>
    <Fact>
    Public Sub Turomas_AddsEachTrimToItsOwnAxis()
        Dim dir As String = NewFolder()
        Dim fr As New FensaRia.FensaRia
        Dim cuts = {New FensaRia.Cut(1000, 0, 1000, 2250, 4)}
        fr.infoSheet = {New Sheet(0, 3210, 2250, 0.8, 1, cuts, 0, New FensaRia.Piece() {}, 0, New FensaRia.Waste() {}, "", 5, 10)}
        fr.indexListaDeChapas = {0}

        Dim filename As String = ""
        Using New DialogDriver()
            fr.Turomas_Turomas("1/1", dir, "123", 1, 6, "FLOAT6", filename)
        End Using

        Dim lines As String() = File.ReadAllLines(Path.Combine(dir, "123.R01"))
        Assert.Contains("H22550", lines)
        Assert.Contains("L32200", lines)
        Assert.Contains("G1X100Y22550", lines)
    End Sub

End Class
