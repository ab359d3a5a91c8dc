' Holds the records of fixed-layout statement transaction files as plain objects: a header, detail
' records, a trailer with totals and a closing final trailer, plus the detail, trailer and
' detail-collection types for a reconciliation import. The two collection classes wrap a Visual
' Basic Collection. Their Add methods copy each given string into a new record, store it under an
' optional key and return it. Callers fill a collection through Add and read it back by For Each,
' by 1-based position or by key. The record classes only store values and do not trim, pad or
' check them, while the final trailer's getTrailer returns a fixed text; Option Strict Off lets
' the Integer-backed trailer properties convert text implicitly.
Option Strict Off
Option Explicit On
''' <summary>
''' Ordered, optionally keyed list of TransactionsDetailRecord objects; items keep the order of
''' their Add calls.
''' </summary>
Public Class TransactionsDetailRecords
    Implements IEnumerable
    ''' <summary>
    ''' Created in New, so it is never Nothing on a constructed instance; every member of this class
    ''' delegates to it.
    ''' </summary>
    Private mCol As Collection
    ''' <summary>
    ''' Hands back the Collection's own enumerator, so For Each yields the records in the order they
    ''' were added.
    ''' </summary>
    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        GetEnumerator = mCol.GetEnumerator
    End Function
    ''' <summary>
    ''' Takes either a 1-based position or a key given to Add; an out-of-range position or unknown
    ''' key raises an error from Collection, and removing shifts later positions down, e.g. after
    ''' Remove(1) the old item 2 becomes item 1.
    ''' </summary>
    Public Sub Remove(ByRef vntIndexKey As Object)
        mCol.Remove(vntIndexKey)
    End Sub
    ''' <summary>
    ''' An Integer argument selects by 1-based position and a String argument by key, so Item(1) is
    ''' the first record added; the Object from Collection is cast to TransactionsDetailRecord at
    ''' run time, which Option Strict Off permits.
    ''' </summary>
    Public ReadOnly Property Item(ByVal vntIndexKey As Object) As TransactionsDetailRecord
        Get
            Item = mCol.Item(vntIndexKey)
        End Get
    End Property
    Public ReadOnly Property Count() As Integer
        Get
            ' Reflects each Add and Remove at once; a new instance reports zero.
            Count = mCol.Count()
        End Get
    End Property
    ''' <summary>
    ''' Each instance owns a separate Collection, so two lists share a record only if the same
    ''' object is added to both.
    ''' </summary>
    Public Sub New()
        mCol = New Collection
    End Sub
    ''' <summary>
    ''' Builds one record from the 23 field strings and appends it; the arguments are ByRef but only
    ''' read, and the record's Type property is not among them, so it stays Nothing on records made
    ''' here.
    ''' </summary>
    Public Function Add(ByRef Code As String, ByRef TransactionCode As String, ByRef Amount As String, ByRef Spare As String, ByRef SerialNumber As String, ByRef NumericParticulars As String, ByRef NumericAnalysisCode As String, ByRef OriginatingDate As String, ByRef PostedDate As String, ByRef DueDate As String, ByRef OriginatingBank As String, ByRef OriginatingBranch As String, ByRef InputSource As String, ByRef OtherPartyAccountBank As String, ByRef OtherPartyAccountBranch As String, ByRef OtherPartyAccountAccount As String, ByRef Suffix As String, ByRef Spare2 As String, ByRef AlphaParticulars As String, ByRef AlphaAnalysisCode As String, ByRef AlphaReference As String, ByRef OtherPartyName As String, ByRef Blank As String, Optional ByRef sKey As String = "") As TransactionsDetailRecord
        Dim objNewMember As TransactionsDetailRecord
        objNewMember = New TransactionsDetailRecord
        objNewMember.Code = Code
        ' The TransactionCode argument is stored in the property named TransCode.
        objNewMember.TransCode = TransactionCode
        objNewMember.Amount = Amount
        objNewMember.Spare = Spare
        objNewMember.SerialNumber = SerialNumber
        objNewMember.NumericParticulars = NumericParticulars
        objNewMember.NumericAnalysisCode = NumericAnalysisCode
        objNewMember.OriginatingDate = OriginatingDate
        objNewMember.PostedDate = PostedDate
        objNewMember.DueDate = DueDate
        objNewMember.OriginatingBank = OriginatingBank
        objNewMember.OriginatingBranch = OriginatingBranch
        objNewMember.InputSource = InputSource
        objNewMember.OtherPartyAccountBank = OtherPartyAccountBank
        objNewMember.OtherPartyAccountBranch = OtherPartyAccountBranch
        objNewMember.OtherPartyAccountAccount = OtherPartyAccountAccount
        objNewMember.Suffix = Suffix
        objNewMember.Spare2 = Spare2
        objNewMember.AlphaParticulars = AlphaParticulars
        objNewMember.AlphaAnalysisCode = AlphaAnalysisCode
        objNewMember.AlphaReference = AlphaReference
        objNewMember.OtherPartyName = OtherPartyName
        objNewMember.Blank = Blank
        ' An empty sKey, the default, stores the record without a key, so it can then be reached
        ' only by position or enumeration; a non-empty key must be unique in this collection, or
        ' Collection.Add raises an error and the record is not stored.
        If Len(sKey) = 0 Then
            mCol.Add(objNewMember)
        Else
            mCol.Add(objNewMember, sKey)
        End If
        ' Returns the same object that was stored, so changes made through the returned reference
        ' show up in the collection; clearing the local variable afterwards does not remove it.
        Add = objNewMember
        objNewMember = Nothing
    End Function
End Class
''' <summary>
''' Header record whose fields are held as text exactly as set.
''' </summary>
Public Class TransactionHeader
    ''' <summary>
    ''' Every field stays Nothing until its property is set.
    ''' </summary>
    Private mvarCode As String 'local copy
    Private mvarBank As String 'local copy
    Private mvarAccount As String 'local copy
    Private mvarBlank As String 'local copy
    Private mvarbranch As String 'local copy
    Private mvarCreationDate As String 'local copy
    Private mvarCustomerName As String 'local copy
    Private mvarSuffix As String 'local copy
    Public Property Code() As String
        Get
            Code = mvarCode
        End Get
        Set(ByVal value As String)
            mvarCode = value
        End Set
    End Property
    Public Property Bank() As String
        Get
            Bank = mvarBank
        End Get
        Set(ByVal value As String)
            mvarBank = value
        End Set
    End Property
    Public Property Branch() As String
        Get
            Branch = mvarbranch
        End Get
        Set(ByVal value As String)
            mvarbranch = value
        End Set
    End Property
    Public Property Account() As String
        Get
            Account = mvarAccount
        End Get
        Set(ByVal value As String)
            mvarAccount = value
        End Set
    End Property
    Public Property Suffix() As String
        Get
            Suffix = mvarSuffix
        End Get
        Set(ByVal value As String)
            mvarSuffix = value
        End Set
    End Property
    Public Property CustomerName() As String
        Get
            CustomerName = mvarCustomerName
        End Get
        Set(ByVal value As String)
            mvarCustomerName = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the trailer's CreationDate, this is backed by a String, so a value such as "010203"
    ''' keeps its leading zero.
    ''' </summary>
    Public Property CreationDate() As String
        Get
            CreationDate = mvarCreationDate
        End Get
        Set(ByVal value As String)
            mvarCreationDate = value
        End Set
    End Property
    Public Property Blank() As String
        Get
            Blank = mvarBlank
        End Get
        Set(ByVal value As String)
            mvarBlank = value
        End Set
    End Property

End Class
''' <summary>
''' Trailer whose properties are typed String but whose fields are Integer, so each set converts the
''' text to a number and each get converts the number back to text.
''' </summary>
Public Class TransactionTrailerRecord
    ''' <summary>
    ''' Integer fields default to 0, so an unset property reads as "0" rather than Nothing.
    ''' </summary>
    Private mvarAccount As Integer 'local copy
    Private mvarBank As Integer 'local copy
    Private mvarBlank As Integer 'local copy
    Private mvarBranch As Integer 'local copy
    Private mvarCode As Integer 'local copy
    Private mvarCreationDate As Integer 'local copy
    Private mvarCreditTransactionValue As Integer 'local copy
    Private mvarDebitTransactionValue As Integer 'local copy
    Private mvarGrandTotalValue As Integer 'local copy
    Private mvarNetTotalValue As Integer 'local copy
    Private mvarNumberOfTransactions As Integer 'local copy
    Private mvarSuffix As Integer 'local copy
    ''' <summary>
    ''' Under Option Strict Off the conversion is implicit: setting "00042" stores 42 and reading
    ''' gives "42", so leading zeros are not kept; "12.5" is rounded to 12, text that is not a
    ''' number such as "" or "ABC" raises InvalidCastException, and a value above 2,147,483,647
    ''' raises OverflowException.
    ''' </summary>
    Public Property Code() As String
        Get
            Code = mvarCode
        End Get
        Set(ByVal value As String)
            mvarCode = value
        End Set
    End Property

    Public Property Bank() As String
        Get
            Bank = mvarBank
        End Get
        Set(ByVal value As String)
            mvarBank = value
        End Set
    End Property
    Public Property Branch() As String
        Get
            Branch = mvarBranch
        End Get
        Set(ByVal value As String)
            mvarBranch = value
        End Set
    End Property
    Public Property Account() As String
        Get
            Account = mvarAccount
        End Get
        Set(ByVal value As String)
            mvarAccount = value
        End Set
    End Property
    Public Property Suffix() As String
        Get
            Suffix = mvarSuffix
        End Get
        Set(ByVal value As String)
            mvarSuffix = value
        End Set
    End Property
    ''' <summary>
    ''' Totals pass through Integer too, so a signed value such as "-150" is kept as -150, and only
    ''' whole numbers within Integer range can be stored.
    ''' </summary>
    Public Property DebitTransactionValue() As String
        Get
            DebitTransactionValue = mvarDebitTransactionValue
        End Get
        Set(ByVal value As String)
            mvarDebitTransactionValue = value
        End Set
    End Property

    Public Property CreditTransactionValue() As String
        Get
            CreditTransactionValue = mvarCreditTransactionValue
        End Get
        Set(ByVal value As String)
            mvarCreditTransactionValue = value
        End Set
    End Property
    Public Property NetTotalValue() As String
        Get
            NetTotalValue = mvarNetTotalValue
        End Get
        Set(ByVal value As String)
            mvarNetTotalValue = value
        End Set
    End Property
    Public Property GrandTotalValue() As String
        Get
            GrandTotalValue = mvarGrandTotalValue
        End Get
        Set(ByVal value As String)
            mvarGrandTotalValue = value
        End Set
    End Property
    Public Property NumberOfTransactions() As String
        Get
            NumberOfTransactions = mvarNumberOfTransactions
        End Get
        Set(ByVal value As String)
            mvarNumberOfTransactions = value
        End Set
    End Property

    ''' <summary>
    ''' A date written as digits, e.g. "010203", is stored as 10203 and read back as "10203".
    ''' </summary>
    Public Property CreationDate() As String
        Get
            CreationDate = mvarCreationDate
        End Get
        Set(ByVal value As String)
            mvarCreationDate = value
        End Set
    End Property
    ''' <summary>
    ''' Only numeric text can be set here; an unset Blank reads as "0".
    ''' </summary>
    Public Property Blank() As String
        Get
            Blank = mvarBlank
        End Get
        Set(ByVal value As String)
            mvarBlank = value
        End Set
    End Property
End Class
''' <summary>
''' Detail record with 24 text properties stored as given; TransactionsDetailRecords.Add fills 23 of
''' them, leaving Type for callers to set.
''' </summary>
Public Class TransactionsDetailRecord
    Private mvarAlphaAnalysisCode As String 'local copy
    Private mvarAlphaParticulars As String 'local copy
    Private mvarAlphaReference As String
    Private mvarAmount As String 'local copy
    Private mvarBlank As String 'local copy
    Private mvarCode As String 'local copy
    Private mvarDueDate As String 'local copy
    Private mvarNumericAnalysisCode As String 'local copy
    Private mvarNumericParticulars As String 'local copy
    Private mvarOriginatingBank As String 'local copy
    Private mvarOriginatingBranch As String 'local copy
    Private mvarOriginatingDate As String 'local copy
    Private mvarOtherPartyAccountAccount As String
    Private mvarOtherPartyAccountBank As String
    Private mvarOtherPartyAccountBranch As String
    Private mvarOtherPartyName As String 'local copy
    Private mvarPostedDate As String 'local copy
    Private mvarSerialNumber As String 'local copy
    Private mvarSpare As String 'local copy
    Private mvarSpare2 As String 'local copy
    Private mvarSuffix As String 'local copy
    Private mvarTransCode As String 'local copy
    Private mvarType As String 'local copy
    Private mvarInputSource As String
    Public Property Code() As String
        Get
            Code = mvarCode
        End Get
        Set(ByVal value As String)
            mvarCode = value
        End Set
    End Property

    Public Property TransCode() As String
        Get
            TransCode = mvarTransCode
        End Get
        Set(ByVal value As String)
            mvarTransCode = value
        End Set
    End Property

    ''' <summary>
    ''' Kept as text, so no rounding, sign handling or conversion happens here, unlike the
    ''' Integer-backed totals of TransactionTrailerRecord.
    ''' </summary>
    Public Property Amount() As String
        Get
            Amount = mvarAmount
        End Get
        Set(ByVal value As String)
            mvarAmount = value
        End Set
    End Property


    ''' <summary>
    ''' Not set by TransactionsDetailRecords.Add; it has a value only if a caller assigns one.
    ''' </summary>
    Public Property Type() As String
        Get
            Type = mvarType
        End Get
        Set(ByVal value As String)
            mvarType = value
        End Set
    End Property


    Public Property SerialNumber() As String
        Get
            SerialNumber = mvarSerialNumber
        End Get
        Set(ByVal value As String)
            mvarSerialNumber = value
        End Set
    End Property


    Public Property NumericParticulars() As String
        Get
            NumericParticulars = mvarNumericParticulars
        End Get
        Set(ByVal value As String)
            mvarNumericParticulars = value
        End Set
    End Property


    Public Property NumericAnalysisCode() As String
        Get
            NumericAnalysisCode = mvarNumericAnalysisCode
        End Get
        Set(ByVal value As String)
            mvarNumericAnalysisCode = value
        End Set
    End Property

    Public Property OriginatingDate() As String
        Get
            OriginatingDate = mvarOriginatingDate
        End Get
        Set(ByVal value As String)
            mvarOriginatingDate = value
        End Set
    End Property
    Public Property PostedDate() As String
        Get
            PostedDate = mvarPostedDate
        End Get
        Set(ByVal value As String)
            mvarPostedDate = value
        End Set
    End Property
    Public Property DueDate() As String
        Get
            DueDate = mvarDueDate
        End Get
        Set(ByVal value As String)
            mvarDueDate = value
        End Set
    End Property
    Public Property OriginatingBank() As String
        Get
            OriginatingBank = mvarOriginatingBank
        End Get
        Set(ByVal value As String)
            mvarOriginatingBank = value
        End Set
    End Property
    Public Property OriginatingBranch() As String
        Get
            OriginatingBranch = mvarOriginatingBranch
        End Get
        Set(ByVal value As String)
            mvarOriginatingBranch = value
        End Set
    End Property
    Public Property InputSource() As String
        Get
            InputSource = mvarInputSource
        End Get
        Set(ByVal value As String)
            mvarInputSource = value
        End Set
    End Property
    Public Property OtherPartyAccountBranch() As String
        Get
            OtherPartyAccountBranch = mvarOtherPartyAccountBranch
        End Get
        Set(ByVal value As String)
            mvarOtherPartyAccountBranch = value
        End Set
    End Property

    Public Property OtherPartyAccountAccount() As String
        Get
            OtherPartyAccountAccount = mvarOtherPartyAccountAccount
        End Get
        Set(ByVal value As String)
            mvarOtherPartyAccountAccount = value
        End Set
    End Property

    Public Property Suffix() As String
        Get
            Suffix = mvarSuffix
        End Get
        Set(ByVal value As String)
            mvarSuffix = value
        End Set
    End Property

    Public Property Spare() As String
        Get
            Spare = mvarSpare
        End Get
        Set(ByVal value As String)
            mvarSpare = value
        End Set
    End Property
    Public Property AlphaParticulars() As String
        Get
            AlphaParticulars = mvarAlphaParticulars
        End Get
        Set(ByVal value As String)
            mvarAlphaParticulars = value
        End Set
    End Property
    Public Property AlphaAnalysisCode() As String
        Get
            AlphaAnalysisCode = mvarAlphaAnalysisCode
        End Get
        Set(ByVal value As String)
            mvarAlphaAnalysisCode = value
        End Set
    End Property
    Public Property OtherPartyName() As String
        Get
            OtherPartyName = mvarOtherPartyName
        End Get
        Set(ByVal value As String)
            mvarOtherPartyName = value
        End Set
    End Property
    Public Property Blank() As String
        Get
            Blank = mvarBlank
        End Get
        Set(ByVal value As String)
            mvarBlank = value
        End Set
    End Property

    Public Property OtherPartyAccountBank() As String
        Get
            OtherPartyAccountBank = mvarOtherPartyAccountBank
        End Get
        Set(ByVal value As String)
            mvarOtherPartyAccountBank = value
        End Set
    End Property
    Public Property Spare2() As String
        Get
            Spare2 = mvarSpare2
        End Get
        Set(ByVal value As String)
            mvarSpare2 = value
        End Set
    End Property
    Public Property AlphaReference() As String
        Get
            AlphaReference = mvarAlphaReference
        End Get
        Set(ByVal value As String)
            mvarAlphaReference = value
        End Set
    End Property

End Class
''' <summary>
''' Closing record with no state; every instance returns the same text.
''' </summary>
Public Class TransactionFinalTrailerRecord
    ''' <summary>
    ''' The literal "99" is converted to the Integer 99 on return, which Option Strict Off allows.
    ''' </summary>
    Public ReadOnly Property Code() As Integer
        Get
            Code = "99"
        End Get
    End Property
    Public ReadOnly Property Blank9Fill() As String
        Get
            Blank9Fill = "99999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999999"
        End Get
    End Property
    ''' <summary>
    ''' Concatenation turns Code back into text, so the result is "99" followed by the whole run of
    ''' 9s in Blank9Fill, i.e. a line made only of the digit 9.
    ''' </summary>
    Public Function getTrailer() As String
        getTrailer = Code & Blank9Fill
    End Function
End Class

''' <summary>
''' Keyed-collection wrapper with the same behaviour as TransactionsDetailRecords, holding
''' ReconciliationImportDetailRecord objects.
''' </summary>
Public Class ReconciliationImportDetailRecords
    Implements IEnumerable
    Private mCol As Collection

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        GetEnumerator = mCol.GetEnumerator
    End Function

    ''' <summary>
    ''' Position is 1-based; an unknown key or out-of-range position raises an error from
    ''' Collection.
    ''' </summary>
    Public Sub Remove(ByRef vntIndexKey As Object)
        mCol.Remove(vntIndexKey)
    End Sub

    ''' <summary>
    ''' Item(1) is the first record added; a String argument looks up the key given to Add, and a
    ''' missing key raises an error rather than returning Nothing.
    ''' </summary>
    Public ReadOnly Property Item(ByVal vntIndexKey As Object) As ReconciliationImportDetailRecord
        Get
            Item = mCol.Item(vntIndexKey)
        End Get
    End Property

    Public ReadOnly Property Count() As Integer
        Get
            Count = mCol.Count()
        End Get
    End Property
    ''' <summary>
    ''' Each instance gets its own empty Collection, so Count starts at zero.
    ''' </summary>
    Public Sub New()
        mCol = New Collection
    End Sub

    ''' <summary>
    ''' Amount is the eighth parameter and AnalysisCode the ninth, after GLTransDate and Spare, so
    ''' callers passing values by position must follow this signature rather than the property order
    ''' of the record.
    ''' </summary>
    Public Function Add(ByRef RecordType As String, ByRef TransactionCode As String, ByRef SerialNumber As String, ByRef Particulars As String, ByRef OtherPartyName As String, ByRef GLTransDate As String, ByRef Spare As String, ByRef Amount As String, ByRef AnalysisCode As String, ByRef Spare2 As String, Optional ByRef sKey As String = "") As ReconciliationImportDetailRecord
        Dim objNewMember As ReconciliationImportDetailRecord
        objNewMember = New ReconciliationImportDetailRecord

        objNewMember.RecordType = RecordType
        objNewMember.TransactionCode = TransactionCode
        objNewMember.Amount = Amount
        objNewMember.Spare = Spare
        objNewMember.SerialNumber = SerialNumber
        objNewMember.Particulars = Particulars
        objNewMember.OtherPartyName = OtherPartyName
        objNewMember.GLTransDate = GLTransDate
        objNewMember.Spare = Spare
        objNewMember.Amount = Amount
        objNewMember.Spare2 = Spare2
        objNewMember.AnalysisCode = AnalysisCode
        ' Same key rule as the transaction collection: empty means unkeyed, and a repeated key
        ' makes Collection.Add raise an error before the record is stored.
        If Len(sKey) = 0 Then
            mCol.Add(objNewMember)
        Else
            mCol.Add(objNewMember, sKey)
        End If
        Add = objNewMember
        objNewMember = Nothing
    End Function
End Class
''' <summary>
''' Reconciliation import detail record with every field kept as text, as given to
''' ReconciliationImportDetailRecords.Add.
''' </summary>
Public Class ReconciliationImportDetailRecord
    ''' <summary>
    ''' Fields start as Nothing; each property stores and returns its value unchanged.
    ''' </summary>
    Private mvarRecordType As String 'local copy
    Private mvarTransactionCode As String 'local copy
    Private mvarAmount As String 'local copy
    Private mvarSpare As String 'local copy
    Private mvarSerialNumber As String 'local copy
    Private mvarParticulars As String 'local copy
    Private mvarOtherPartyName As String 'local copy
    Private mvarGLTransDate As String 'local copy
    Private mvarAnalysisCode As String 'local copy
    Private mvarSpare2 As String 'local copy
    Public Property RecordType() As String
        Get
            RecordType = mvarRecordType
        End Get
        Set(ByVal value As String)
            mvarRecordType = value
        End Set
    End Property
    Public Property TransactionCode() As String
        Get
            TransactionCode = mvarTransactionCode
        End Get
        Set(ByVal value As String)
            mvarTransactionCode = value
        End Set
    End Property
    Public Property Amount() As String
        Get
            Amount = mvarAmount
        End Get
        Set(ByVal value As String)
            mvarAmount = value
        End Set
    End Property
    Public Property Spare() As String
        Get
            Spare = mvarSpare
        End Get
        Set(ByVal value As String)
            mvarSpare = value
        End Set
    End Property
    Public Property SerialNumber() As String
        Get
            SerialNumber = mvarSerialNumber
        End Get
        Set(ByVal value As String)
            mvarSerialNumber = value
        End Set
    End Property
    Public Property Particulars() As String
        Get
            Particulars = mvarParticulars
        End Get
        Set(ByVal value As String)
            mvarParticulars = value
        End Set
    End Property
    Public Property OtherPartyName() As String
        Get
            OtherPartyName = mvarOtherPartyName
        End Get
        Set(ByVal value As String)
            mvarOtherPartyName = value
        End Set
    End Property
    Public Property GLTransDate() As String
        Get
            GLTransDate = mvarGLTransDate
        End Get
        Set(ByVal value As String)
            mvarGLTransDate = value
        End Set
    End Property
    Public Property AnalysisCode() As String
        Get
            AnalysisCode = mvarAnalysisCode
        End Get
        Set(ByVal value As String)
            mvarAnalysisCode = value
        End Set
    End Property
    Public Property Spare2() As String
        Get
            Spare2 = mvarSpare2
        End Get
        Set(ByVal value As String)
            mvarSpare2 = value
        End Set
    End Property
End Class
''' <summary>
''' Trailer totals kept as strings, unlike TransactionTrailerRecord, so leading zeros, spaces and
''' non-numeric text are kept exactly as given.
''' </summary>
Public Class ReconciliationImportTrailerRecord
    Private mvarCreditGeneralLedgerTotal As String 'local copy
    Private mvarDebitGeneralLedgerTotal As String 'local copy
    Private mvarNetTotalContras As String 'local copy
    Private mvarNumberOfTransaction As String 'local copy
    Private mvarRecordType As String 'local copy
    Private mvarSpare As String 'local copy
    Public Property RecordType() As String
        Get
            RecordType = mvarRecordType
        End Get
        Set(ByVal value As String)
            mvarRecordType = value
        End Set
    End Property
    ''' <summary>
    ''' Held as text, so nothing here compares it with the Count of a
    ''' ReconciliationImportDetailRecords list.
    ''' </summary>
    Public Property NumberOfTransaction() As String
        Get
            NumberOfTransaction = mvarNumberOfTransaction
        End Get
        Set(ByVal value As String)
            mvarNumberOfTransaction = value
        End Set
    End Property


    Public Property DebitGeneralLedgerTotal() As String
        Get
            DebitGeneralLedgerTotal = mvarDebitGeneralLedgerTotal
        End Get
        Set(ByVal value As String)
            mvarDebitGeneralLedgerTotal = value
        End Set
    End Property

    ''' <summary>
    ''' The property CreditGeneralLegderTotal is spelled differently from its field
    ''' mvarCreditGeneralLedgerTotal; callers must use the property's spelling.
    ''' </summary>
    Public Property CreditGeneralLegderTotal() As String
        Get
            CreditGeneralLegderTotal = mvarCreditGeneralLedgerTotal
        End Get
        Set(ByVal value As String)
            mvarCreditGeneralLedgerTotal = value
        End Set
    End Property


    Public Property NetTotalContras() As String
        Get
            NetTotalContras = mvarNetTotalContras
        End Get
        Set(ByVal value As String)
            mvarNetTotalContras = value
        End Set
    End Property

    Public Property Spare() As String
        Get
            Spare = mvarSpare
        End Get
        Set(ByVal value As String)
            mvarSpare = value
        End Set
    End Property
End Class
