Imports BELRITEC.SolnoLor.ExportStatementTransactions
Imports Xunit

Public Class LibraryTests
    ''' <summary>
    ''' Field widths in the order Open cuts them; they add up to 160, the line length, and each
    ''' field starts where Open's Mid calls start it, such as field 2 at column 6.
    ''' </summary>
    Public Shared ReadOnly Widths() As Integer = {2, 3, 15, 1, 12, 12, 12, 6, 6, 6, 2, 4, 2, 2, 4, 7, 3, 1, 12, 12, 12, 20, 4}

    ''' <summary>
    ''' A 160-character detail line: "02", then field i filled with the character Letter + i.
    ''' </summary>
    Public Shared Function DetailLine(ByVal Letter As Char) As String
        Dim Line As String = "02"
        ' Field 0 is the "02" code already in place, so filling starts at field 1: with Letter
        ' "A", field 1 is "BBB" and field 2 is fifteen C's.
        For i As Integer = 1 To Widths.Length - 1
            Line &= StrDup(Widths(i), Chr(Asc(Letter) + i))
        Next
        Return Line
    End Function

    Public Shared Function WriteStatementFile() As String
        Dim FileName As String = IO.Path.GetTempFileName()
        ' Header, two detail lines, trailer and final trailer; Open turns only the two "02" lines
        ' into records. DetailLine("0"c) fills fields with digits, then punctuation, then A to F.
        IO.File.WriteAllLines(FileName, {"01" & Space(158), DetailLine("A"c), DetailLine("0"c), "03" & StrDup(158, "0"c), New TransactionFinalTrailerRecord().getTrailer})
        Return FileName
    End Function

    Public Shared Function Fields(ByVal r As TransactionsDetailRecord) As String()
        ' The order matches Add's parameters, so joining the fields rebuilds the whole line, as
        ' the test below checks.
        Return {r.Code, r.TransCode, r.Amount, r.Spare, r.SerialNumber, r.NumericParticulars, r.NumericAnalysisCode, r.OriginatingDate, r.PostedDate, r.DueDate, r.OriginatingBank, r.OriginatingBranch, r.InputSource, r.OtherPartyAccountBank, r.OtherPartyAccountBranch, r.OtherPartyAccountAccount, r.Suffix, r.Spare2, r.AlphaParticulars, r.AlphaAnalysisCode, r.AlphaReference, r.OtherPartyName, r.Blank}
    End Function

    <Fact>
    Public Sub OpenRaisesOneEventPerDetailLineCutAtTheLayout()
        Dim FileName As String = WriteStatementFile()
        Dim File As New ExportStatementTransactionsFile
        Dim Records As New List(Of TransactionsDetailRecord)
        AddHandler File.AddedDetailRecord, Sub(r) Records.Add(r)
        File.Open(FileName)

        Assert.Equal(FileName, File.FilePath)
        Assert.Equal(2, Records.Count)
        Assert.Equal(DetailLine("A"c), String.Join("", Fields(Records(0))))
        Assert.Equal("BBB", Records(0).TransCode)
        Assert.Equal(StrDup(20, "V"c), Records(0).OtherPartyName)
        ' Field 22 of DetailLine("0"c) is the character 22 places after "0", which is F.
        Assert.Equal("FFFF", Records(1).Blank)
        ' 22 headings against the record's 23 fields.
        Assert.Equal(22, CType(File.ColumnNames.Item("Detail"), ArrayList).Count)
    End Sub

    Private Shared Function AddRecord(ByVal Col As TransactionsDetailRecords, ByVal Code As String, Optional ByVal Key As String = "") As TransactionsDetailRecord
        Return Col.Add(Code, "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", Key)
    End Function

    <Fact>
    Public Sub DetailRecordsAreOneBasedKeyedCaseInsensitivelyAndShiftOnRemove()
        Dim Col As New TransactionsDetailRecords
        AddRecord(Col, "first")
        AddRecord(Col, "second", "Key2")
        AddRecord(Col, "third")

        Assert.Equal("first", Col.Item(1).Code)
        Assert.Equal("second", Col.Item("KEY2").Code)
        ' A key differing only in case counts as a duplicate, and the failed Add leaves the count
        ' at three.
        Assert.ThrowsAny(Of Exception)(Sub() AddRecord(Col, "again", "key2"))
        Assert.Equal(3, Col.Count)

        ' Removal shifts the later records down, so the former third record is now Item(2).
        Col.Remove(1)
        Assert.Equal("third", Col.Item(2).Code)
        Dim Codes As New List(Of String)
        For Each r As TransactionsDetailRecord In Col
            Codes.Add(r.Code)
        Next
        Assert.Equal({"second", "third"}, Codes)
    End Sub

    <Fact>
    Public Sub ReconciliationRecordAddedIsReadBackThroughItem()
        Dim Col As New ReconciliationImportDetailRecords
        ' Add's arguments do not follow the property order checked below: the seventh, "S",
        ' becomes Spare and the eighth, "123", becomes Amount; "k" is the key, found again as "K".
        Col.Add("R", "050", "SER", "PART", "NAME", "010126", "S", "123", "AN", "S2", "k")

        Dim r As ReconciliationImportDetailRecord = Col.Item("K")
        Assert.Same(r, Col.Item(1))
        Assert.Equal({"R", "050", "123", "S", "SER", "PART", "NAME", "010126", "AN"}, {r.RecordType, r.TransactionCode, r.Amount, r.Spare, r.SerialNumber, r.Particulars, r.OtherPartyName, r.GLTransDate, r.AnalysisCode})
    End Sub

    <Fact>
    Public Sub FinalTrailerIs99FollowedBy158Nines()
        Assert.Equal("99" & StrDup(158, "9"c), New TransactionFinalTrailerRecord().getTrailer)
    End Sub

    <Fact>
    Public Sub TrailerRecordStoresItsTextAsInteger()
        Dim Trailer As New TransactionTrailerRecord
        ' The text "0007" is kept as the number 7 and read back as "7"; Account, never set, reads
        ' "0".
        Trailer.NumberOfTransactions = "0007"
        Assert.Equal("7", Trailer.NumberOfTransactions)
        Assert.Equal("0", Trailer.Account)
    End Sub
End Class
