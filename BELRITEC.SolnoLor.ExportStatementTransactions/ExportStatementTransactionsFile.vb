Option Strict Off
Option Explicit On
''' <summary>
''' A statement export file: lines of 160 characters whose first 2 characters are the record code
''' ("01" header, "02" detail, "03" trailer, "99" final trailer). Open reads the detail lines.
''' </summary>
Public Class ExportStatementTransactionsFile
    Private mvarColumnNames As Hashtable 'local copy
    Private mvarFilePath As String 'local copy
    Private mvarTransactionsDetailRecords As TransactionsDetailRecords 'local copy
    ''' <summary>
    ''' Raised once for each detail line read by Open, with the record the collection's Add returned.
    ''' </summary>
    Public Event AddedDetailRecord(ByVal TransactionsDetailRecord As TransactionsDetailRecord)
    Public Sub New()
        mvarTransactionsDetailRecords = New TransactionsDetailRecords
        mvarColumnNames = New Hashtable
        mvarColumnNames.Add("Detail", New ArrayList(New String() {"Code", "Transaction Code", "Amount", "Spare", "Serial Number", "Numeric Particulars", "Numeric Analysis Code", "Originating Date", "Posted Date", "Due Date", "Originating Bank", "Originating Branch", "Input Source", "Other Party Bank", "Other Party Branch", "Other Party Account", "Suffix", "Spare 2", "Alpha Particulars", "Alpha Reference", "Other Party Name", "Blank"}))
    End Sub
    ''' <summary>
    ''' Column headings by record kind. Item("Detail") is an ArrayList in the order in which a
    ''' viewer lists the detail fields.
    ''' </summary>
    Public ReadOnly Property ColumnNames() As Hashtable
        Get
            ColumnNames = mvarColumnNames
        End Get
    End Property
    Public ReadOnly Property FilePath() As String
        Get
            FilePath = mvarFilePath
        End Get
    End Property
    ''' <summary>
    ''' Detail fields are cut at their columns as they stand in the line, not trimmed. Lines of any
    ''' other record code are passed over.
    ''' </summary>
    Public Sub Open(ByVal FileName As String)
        Dim Line As String
        mvarFilePath = FileName
        Using Reader As New System.IO.StreamReader(FileName)
            Line = Reader.ReadLine
            Do Until Line Is Nothing
                If Left(Line, 2) = "02" Then
                    RaiseEvent AddedDetailRecord(mvarTransactionsDetailRecords.Add(Mid(Line, 1, 2), Mid(Line, 3, 3), Mid(Line, 6, 15), Mid(Line, 21, 1), Mid(Line, 22, 12), Mid(Line, 34, 12), Mid(Line, 46, 12), Mid(Line, 58, 6), Mid(Line, 64, 6), Mid(Line, 70, 6), Mid(Line, 76, 2), Mid(Line, 78, 4), Mid(Line, 82, 2), Mid(Line, 84, 2), Mid(Line, 86, 4), Mid(Line, 90, 7), Mid(Line, 97, 3), Mid(Line, 100, 1), Mid(Line, 101, 12), Mid(Line, 113, 12), Mid(Line, 125, 12), Mid(Line, 137, 20), Mid(Line, 157, 4)))
                End If
                Line = Reader.ReadLine
            Loop
        End Using
    End Sub
End Class
