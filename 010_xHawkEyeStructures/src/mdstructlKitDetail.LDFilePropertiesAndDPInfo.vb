' Gives fixed-width byte-array records a string interface so they can be marshaled to and from
' unmanaged memory. Each property getter passes its backing byte array to Byte2String. Each setter
' space-pads or cuts the text to an exact character count and stores its ASCII bytes, so every
' write replaces the array with a new one of known length. DPInformation, RejectedResult and
' ReportDetails fix field order and packing with sequential layout at 2-byte packing, and their
' MarshalAs SizeConst values set each array's marshaled width. In DPInformation and RejectedResult
' the setter widths equal those SizeConst values, so a value written through a property fills its
' slot exactly.
Imports System.Runtime.InteropServices
Partial Public Module mdstructlKitDetail
    Partial Public Structure LDFileDetails
        ''' <summary>
        ''' Reading hands the stored bytes to Byte2String. Writing follows the width rule every
        ''' setter in this file uses. PadRight(46) guarantees at least 46 characters, and Remove(45)
        ''' drops everything from index 45 onward, leaving exactly 45. A 10-character address gains
        ''' 35 trailing spaces, and a 60-character one keeps only its first 45. A Nothing value
        ''' throws NullReferenceException at PadRight, before the field is touched.
        ''' </summary>
        Public Property AddressLine2() As String
            Get
                Return Byte2String(Me._AddressLine2)
            End Get
            Set(ByVal value As String)
                ' Encoding.ASCII writes one byte per character and replaces anything outside 0 to
                ' 127 with '?', so the array is still 45 bytes long even for accented or non-Latin
                ' input.
                Me._AddressLine2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(46).Remove(45))
            End Set
        End Property
        ''' <summary>
        ''' Width 15. "ABC" is padded to 16 characters, Remove(15) drops one trailing space, and 15
        ''' bytes ("ABC" plus 12 spaces) are stored.
        ''' </summary>
        Public Property City() As String
            Get
                Return Byte2String(Me._City)
            End Get
            Set(ByVal value As String)
                Me._City = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' Uses the same 15-byte width as City. The width lives only in this setter's two literals,
        ''' so changing one property's size means editing both the PadRight and the Remove argument
        ''' together.
        ''' </summary>
        Public Property Country() As String
            Get
                Return Byte2String(Me._Country)
            End Get
            Set(ByVal value As String)
                Me._Country = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' Each of the three telephone properties stores 10 bytes. A 12-digit number silently loses
        ''' its last two digits, and no error is raised.
        ''' </summary>
        Public Property TelephoneNo1() As String
            Get
                Return Byte2String(Me._TelephoneNo1)
            End Get
            Set(ByVal value As String)
                Me._TelephoneNo1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property TelephoneNo2() As String
            Get
                Return Byte2String(Me._TelephoneNo2)
            End Get
            Set(ByVal value As String)
                Me._TelephoneNo2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property TelephoneNo3() As String
            Get
                Return Byte2String(Me._TelephoneNo3)
            End Get
            Set(ByVal value As String)
                Me._TelephoneNo3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Fax numbers get 15 bytes, wider than the 10-byte telephone slots. A number that fits
        ''' here can still be cut if it is copied into a telephone property.
        ''' </summary>
        Public Property FaxNo() As String
            Get
                Return Byte2String(Me._FaxNo)
            End Get
            Set(ByVal value As String)
                Me._FaxNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' Mobile and pager numbers both store 12 bytes. PadRight(13) is always one more than the
        ''' kept length, so Remove(12) never fails for lack of characters.
        ''' </summary>
        Public Property MobileNo() As String
            Get
                Return Byte2String(Me._MobileNo)
            End Get
            Set(ByVal value As String)
                Me._MobileNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        Public Property Pager() As String
            Get
                Return Byte2String(Me._Pager)
            End Get
            Set(ByVal value As String)
                Me._Pager = System.Text.Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        ''' <summary>
        ''' Stores 30 bytes. Short names are followed by space characters, not zero bytes, because
        ''' PadRight pads with spaces.
        ''' </summary>
        Public Property ReferredBy() As String
            Get
                Return Byte2String(Me._ReferredBy)
            End Get
            Set(ByVal value As String)
                Me._ReferredBy = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        ''' <summary>
        ''' State gets 20 bytes, wider than the 15 used for City and Country.
        ''' </summary>
        Public Property State() As String
            Get
                Return Byte2String(Me._State)
            End Get
            Set(ByVal value As String)
                Me._State = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' Stores 6 bytes. A 3-digit code is kept as the code plus three trailing spaces.
        ''' </summary>
        Public Property STDCode() As String
            Get
                Return Byte2String(Me._STDCode)
            End Get
            Set(ByVal value As String)
                Me._STDCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(7).Remove(6))
            End Set
        End Property
        ''' <summary>
        ''' The three delivery-status properties share a 15-byte width, and each one pads short text
        ''' with spaces to that width.
        ''' </summary>
        Public Property ContractDeliveryStatus() As String
            Get
                Return Byte2String(Me._ContractDeliveryStatus)
            End Get
            Set(ByVal value As String)
                Me._ContractDeliveryStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property BillDeliveryStatus() As String
            Get
                Return Byte2String(Me._BillDeliveryStatus)
            End Get
            Set(ByVal value As String)
                Me._BillDeliveryStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property ShareDeliveryStatus() As String
            Get
                Return Byte2String(Me._ShareDeliveryStatus)
            End Get
            Set(ByVal value As String)
                Me._ShareDeliveryStatus = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        ''' <summary>
        ''' Stored in 20 bytes here, while ReportDetails reserves only 10 for its _PANNO array.
        ''' Moving a value from this property into that array needs its own cut to 10 bytes.
        ''' </summary>
        Public Property PanNo() As String
            Get
                Return Byte2String(Me._PanNo)
            End Get
            Set(ByVal value As String)
                Me._PanNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(21).Remove(20))
            End Set
        End Property
        ''' <summary>
        ''' Stores 25 bytes, the same width as the passport, licence and registration number
        ''' properties below.
        ''' </summary>
        Public Property SEBIRegNo() As String
            Get
                Return Byte2String(Me._SEBIRegNo)
            End Get
            Set(ByVal value As String)
                Me._SEBIRegNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property MapinId() As String
            Get
                Return Byte2String(Me._MapinId)
            End Get
            Set(ByVal value As String)
                ' Nine bytes: PadRight(10) followed by Remove(9).
                Me._MapinId = System.Text.Encoding.ASCII.GetBytes(value.PadRight(10).Remove(9))
            End Set
        End Property
        ''' <summary>
        ''' Email, EmailBCC and EmailCC each hold 50 bytes. A 60-character address keeps only its
        ''' first 50 characters, so its end can be lost without any warning.
        ''' </summary>
        Public Property Email() As String
            Get
                Return Byte2String(Me._Email)
            End Get
            Set(ByVal value As String)
                Me._Email = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property EmailBCC() As String
            Get
                Return Byte2String(Me._EmailBCC)
            End Get
            Set(ByVal value As String)
                Me._EmailBCC = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property EmailCC() As String
            Get
                Return Byte2String(Me._EmailCC)
            End Get
            Set(ByVal value As String)
                Me._EmailCC = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        ''' <summary>
        ''' Stores 25 bytes. The passport, driving licence and voter-id issue-place properties use
        ''' the same 25-byte width.
        ''' </summary>
        Public Property PassportNo() As String
            Get
                Return Byte2String(Me._PassportNo)
            End Get
            Set(ByVal value As String)
                Me._PassportNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property PassportIssuePlace() As String
            Get
                Return Byte2String(Me._PassportIssuePlace)
            End Get
            Set(ByVal value As String)
                Me._PassportIssuePlace = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property DrivingLicenceNo() As String
            Get
                Return Byte2String(Me._DrivingLicenceNo)
            End Get
            Set(ByVal value As String)
                Me._DrivingLicenceNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property DrivingLicenceIssuePlace() As String
            Get
                Return Byte2String(Me._DrivingLicenceIssuePlace)
            End Get
            Set(ByVal value As String)
                Me._DrivingLicenceIssuePlace = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        ''' <summary>
        ''' The voter id number gets 30 bytes, more than the 25 given to its issue place.
        ''' </summary>
        Public Property VoterIdNo() As String
            Get
                Return Byte2String(Me._VoterIdNo)
            End Get
            Set(ByVal value As String)
                Me._VoterIdNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property RegistrationNo() As String
            Get
                Return Byte2String(Me._RegistrationNo)
            End Get
            Set(ByVal value As String)
                Me._RegistrationNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        ''' <summary>
        ''' RegistrationAuthority stores 60 bytes, several times the width of RegistrationNo and
        ''' RegistrationPlace, which store 25 each.
        ''' </summary>
        Public Property RegistrationAuthority() As String
            Get
                Return Byte2String(Me._RegistrationAuthority)
            End Get
            Set(ByVal value As String)
                Me._RegistrationAuthority = System.Text.Encoding.ASCII.GetBytes(value.PadRight(61).Remove(60))
            End Set
        End Property
        Public Property RegistrationPlace() As String
            Get
                Return Byte2String(Me._RegistrationPlace)
            End Get
            Set(ByVal value As String)
                Me._RegistrationPlace = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property VoterIdIssuePlace() As String
            Get
                Return Byte2String(Me._VoterIdIssuePlace)
            End Get
            Set(ByVal value As String)
                Me._VoterIdIssuePlace = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        ''' <summary>
        ''' Both ration-card properties store 10 bytes, including the issue place. The other
        ''' issue-place properties in this structure use 25.
        ''' </summary>
        Public Property RationCardNo() As String
            Get
                Return Byte2String(Me._RationCardNo)
            End Get
            Set(ByVal value As String)
                Me._RationCardNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property RationCardIssuePlace() As String
            Get
                Return Byte2String(Me._RationCardIssuePlace)
            End Get
            Set(ByVal value As String)
                Me._RationCardIssuePlace = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Stores 25 bytes.
        ''' </summary>
        Public Property UCCClientCategory() As String
            Get
                Return Byte2String(Me._UCCClientCategory)
            End Get
            Set(ByVal value As String)
                Me._UCCClientCategory = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        ''' <summary>
        ''' The non-individual client name and the contact person both hold 60 bytes.
        ''' </summary>
        Public Property NameofNonIndClient() As String
            Get
                Return Byte2String(Me._NameofNonIndClient)
            End Get
            Set(ByVal value As String)
                Me._NameofNonIndClient = System.Text.Encoding.ASCII.GetBytes(value.PadRight(61).Remove(60))
            End Set
        End Property
        Public Property ContactPerson() As String
            Get
                Return Byte2String(Me._ContactPerson)
            End Get
            Set(ByVal value As String)
                Me._ContactPerson = System.Text.Encoding.ASCII.GetBytes(value.PadRight(61).Remove(60))
            End Set
        End Property
        ''' <summary>
        ''' Single-byte field. PadRight(2).Remove(1) keeps only the first character, so "Yes" stores
        ''' "Y" and an empty string stores one space.
        ''' </summary>
        Public Property PrintContract() As String
            Get
                Return Byte2String(Me._PrintContract)
            End Get
            Set(ByVal value As String)
                Me._PrintContract = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property PrintBill() As String
            Get
                Return Byte2String(Me._PrintBill)
            End Get
            Set(ByVal value As String)
                Me._PrintBill = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        ''' <summary>
        ''' The four print properties and DematGrade, LienApplicable and SEBIMTF all keep one
        ''' character each by the same PadRight(2).Remove(1) step.
        ''' </summary>
        Public Property PrintContractatHO() As String
            Get
                Return Byte2String(Me._PrintContractatHO)
            End Get
            Set(ByVal value As String)
                Me._PrintContractatHO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property PrintBillatHO() As String
            Get
                Return Byte2String(Me._PrintBillatHO)
            End Get
            Set(ByVal value As String)
                Me._PrintBillatHO = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property PayOutStatusQuo() As String
            Get
                Return Byte2String(Me._PayOutStatusQuo)
            End Get
            Set(ByVal value As String)
                ' Two bytes. "AB" is stored as is, "A" becomes "A " with a trailing space, and
                ' "ABC" loses its "C".
                Me._PayOutStatusQuo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(3).Remove(2))
            End Set
        End Property
        Public Property DematGrade() As String
            Get
                Return Byte2String(Me._DematGrade)
            End Get
            Set(ByVal value As String)
                Me._DematGrade = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property LienApplicable() As String
            Get
                Return Byte2String(Me._LienApplicable)
            End Get
            Set(ByVal value As String)
                Me._LienApplicable = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        Public Property SEBIMTF() As String
            Get
                Return Byte2String(Me._SEBIMTF)
            End Get
            Set(ByVal value As String)
                Me._SEBIMTF = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
        ''' <summary>
        ''' BankCode stores 10 bytes and BankBranchCode stores 5. Neither setter checks that the
        ''' value is numeric or well formed.
        ''' </summary>
        Public Property BankCode() As String
            Get
                Return Byte2String(Me._BankCode)
            End Get
            Set(ByVal value As String)
                Me._BankCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BankName() As String
            Get
                Return Byte2String(Me._BankName)
            End Get
            Set(ByVal value As String)
                Me._BankName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
        Public Property BankBranchCode() As String
            Get
                Return Byte2String(Me._BankBranchCode)
            End Get
            Set(ByVal value As String)
                Me._BankBranchCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(6).Remove(5))
            End Set
        End Property
        Public Property AccountNo() As String
            Get
                Return Byte2String(Me._AccountNo)
            End Get
            Set(ByVal value As String)
                Me._AccountNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property AccountType() As String
            Get
                Return Byte2String(Me._AccountType)
            End Get
            Set(ByVal value As String)
                ' Seven bytes. Any longer account-type text is cut at the seventh character.
                Me._AccountType = System.Text.Encoding.ASCII.GetBytes(value.PadRight(8).Remove(7))
            End Set
        End Property
        Public Property ChequePrintName() As String
            Get
                Return Byte2String(Me._ChequePrintName)
            End Get
            Set(ByVal value As String)
                ' The cheque print name holds 50 bytes, the same width as the email properties.
                Me._ChequePrintName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(51).Remove(50))
            End Set
        End Property
        Public Property IIFSCCode() As String
            Get
                Return Byte2String(Me._IIFSCCode)
            End Get
            Set(ByVal value As String)
                ' Stores 12 bytes. Longer input is cut to its first 12 characters, like every
                ' setter here, without any format check.
                Me._IIFSCCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(13).Remove(12))
            End Set
        End Property
        ''' <summary>
        ''' This code and the nine brokerage and extra-charge properties after it (the plain and the
        ''' "1"-suffixed sets) all store 10 bytes.
        ''' </summary>
        Public Property JobbingBrokerageCode() As String
            Get
                Return Byte2String(Me._JobbingBrokerageCode)
            End Get
            Set(ByVal value As String)
                Me._JobbingBrokerageCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property DeliveryBrokerageCode() As String
            Get
                Return Byte2String(Me._DeliveryBrokerageCode)
            End Get
            Set(ByVal value As String)
                Me._DeliveryBrokerageCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property CarryForwardBrokerageCode() As String
            Get
                Return Byte2String(Me._CarryForwardBrokerageCode)
            End Get
            Set(ByVal value As String)
                Me._CarryForwardBrokerageCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property TurnOverBrokerageCode() As String
            Get
                Return Byte2String(Me._TurnOverBrokerageCode)
            End Get
            Set(ByVal value As String)
                Me._TurnOverBrokerageCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ExtraChargesCode() As String
            Get
                Return Byte2String(Me._ExtraChargesCode)
            End Get
            Set(ByVal value As String)
                Me._ExtraChargesCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property JobbingBrokerageCode1() As String
            Get
                Return Byte2String(Me._JobbingBrokerageCode1)
            End Get
            Set(ByVal value As String)
                Me._JobbingBrokerageCode1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property DeliveryBrokerageCode1() As String
            Get
                Return Byte2String(Me._DeliveryBrokerageCode1)
            End Get
            Set(ByVal value As String)
                Me._DeliveryBrokerageCode1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property CarryForwardBrokerageCode1() As String
            Get
                Return Byte2String(Me._CarryForwardBrokerageCode1)
            End Get
            Set(ByVal value As String)
                Me._CarryForwardBrokerageCode1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property TurnOverBrokerageCode1() As String
            Get
                Return Byte2String(Me._TurnOverBrokerageCode1)
            End Get
            Set(ByVal value As String)
                Me._TurnOverBrokerageCode1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ExtraChargesCode1() As String
            Get
                Return Byte2String(Me._ExtraChargesCode1)
            End Get
            Set(ByVal value As String)
                Me._ExtraChargesCode1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Each of the five header lines holds 70 bytes, the widest setter in this structure. Text
        ''' beyond 70 characters is dropped, not carried into the next header line.
        ''' </summary>
        Public Property ContractHeaderLine1() As String
            Get
                Return Byte2String(Me._ContractHeaderLine1)
            End Get
            Set(ByVal value As String)
                Me._ContractHeaderLine1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(71).Remove(70))
            End Set
        End Property
        Public Property ContractHeaderLine2() As String
            Get
                Return Byte2String(Me._ContractHeaderLine2)
            End Get
            Set(ByVal value As String)
                Me._ContractHeaderLine2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(71).Remove(70))
            End Set
        End Property
        Public Property ContractHeaderLine3() As String
            Get
                Return Byte2String(Me._ContractHeaderLine3)
            End Get
            Set(ByVal value As String)
                Me._ContractHeaderLine3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(71).Remove(70))
            End Set
        End Property
        Public Property ContractHeaderLine4() As String
            Get
                Return Byte2String(Me._ContractHeaderLine4)
            End Get
            Set(ByVal value As String)
                Me._ContractHeaderLine4 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(71).Remove(70))
            End Set
        End Property
        Public Property ContractHeaderLine5() As String
            Get
                Return Byte2String(Me._ContractHeaderLine5)
            End Get
            Set(ByVal value As String)
                Me._ContractHeaderLine5 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(71).Remove(70))
            End Set
        End Property
        ''' <summary>
        ''' The user-defined fields use different widths. Fields 1, 3, 5, 7 and 9 store 10 bytes, 2
        ''' and 4 store 15, and 6 and 8 store 25.
        ''' </summary>
        Public Property UserDefinedField1() As String
            Get
                Return Byte2String(Me._UserDefinedField1)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property UserDefinedField2() As String
            Get
                Return Byte2String(Me._UserDefinedField2)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property UserDefinedField3() As String
            Get
                Return Byte2String(Me._UserDefinedField3)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property UserDefinedField4() As String
            Get
                Return Byte2String(Me._UserDefinedField4)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField4 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(16).Remove(15))
            End Set
        End Property
        Public Property UserDefinedField5() As String
            Get
                Return Byte2String(Me._UserDefinedField5)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField5 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property UserDefinedField6() As String
            Get
                Return Byte2String(Me._UserDefinedField6)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField6 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property UserDefinedField7() As String
            Get
                Return Byte2String(Me._UserDefinedField7)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField7 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property UserDefinedField8() As String
            Get
                Return Byte2String(Me._UserDefinedField8)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField8 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(26).Remove(25))
            End Set
        End Property
        Public Property UserDefinedField9() As String
            Get
                Return Byte2String(Me._UserDefinedField9)
            End Get
            Set(ByVal value As String)
                Me._UserDefinedField9 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' The cash and F&amp;O margin-account properties both store 10 bytes.
        ''' </summary>
        Public Property ClientCashMarginAccount() As String
            Get
                Return Byte2String(Me._ClientCashMarginAccount)
            End Get
            Set(ByVal value As String)
                Me._ClientCashMarginAccount = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property ClientFOMarginAccount() As String
            Get
                Return Byte2String(Me._ClientFOMarginAccount)
            End Get
            Set(ByVal value As String)
                Me._ClientFOMarginAccount = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' The cash, futures and options slab properties each store 10 bytes.
        ''' </summary>
        Public Property CashBaseorFloorSlabs() As String
            Get
                Return Byte2String(Me._CashBaseorFloorSlabs)
            End Get
            Set(ByVal value As String)
                Me._CashBaseorFloorSlabs = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property FuturesBaseorFloorSlabs() As String
            Get
                Return Byte2String(Me._FuturesBaseorFloorSlabs)
            End Get
            Set(ByVal value As String)
                Me._FuturesBaseorFloorSlabs = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property OptionsBaseorFloorSlabs() As String
            Get
                Return Byte2String(Me._OptionsBaseorFloorSlabs)
            End Get
            Set(ByVal value As String)
                Me._OptionsBaseorFloorSlabs = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Each remissier code (10 bytes) is declared ahead of four three-byte brokerage
        ''' properties. First precedes the unsuffixed one through 3, Second precedes 4 to 7, Third
        ''' precedes 8 to 11, and Fourth precedes 12 to 15.
        ''' </summary>
        Public Property FirstRemissierCode() As String
            Get
                Return Byte2String(Me._FirstRemissierCode)
            End Get
            Set(ByVal value As String)
                Me._FirstRemissierCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Three bytes only. "12.5" is stored as "12." because Remove(3) cuts by character count
        ''' without regard to digits or the decimal point. "5" becomes "5" plus two spaces.
        ''' </summary>
        Public Property BrokerageinRsorPercent() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent1() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent1)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent1 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent2() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent2)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent2 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent3() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent3)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent3 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property SecondRemissierCode() As String
            Get
                Return Byte2String(Me._SecondRemissierCode)
            End Get
            Set(ByVal value As String)
                Me._SecondRemissierCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BrokerageinRsorPercent4() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent4)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent4 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent5() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent5)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent5 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent6() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent6)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent6 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent7() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent7)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent7 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property ThirdRemissierCode() As String
            Get
                Return Byte2String(Me._ThirdRemissierCode)
            End Get
            Set(ByVal value As String)
                Me._ThirdRemissierCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BrokerageinRsorPercent8() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent8)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent8 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent9() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent9)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent9 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent10() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent10)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent10 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent11() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent11)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent11 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property FourthRemissierCode() As String
            Get
                Return Byte2String(Me._FourthRemissierCode)
            End Get
            Set(ByVal value As String)
                Me._FourthRemissierCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        Public Property BrokerageinRsorPercent12() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent12)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent12 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent13() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent13)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent13 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent14() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent14)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent14 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
        Public Property BrokerageinRsorPercent15() As String
            Get
                Return Byte2String(Me._BrokerageinRsorPercent15)
            End Get
            Set(ByVal value As String)
                Me._BrokerageinRsorPercent15 = System.Text.Encoding.ASCII.GetBytes(value.PadRight(4).Remove(3))
            End Set
        End Property
    End Structure
    
    ''' <summary>
    ''' Sequential layout keeps the fields in declaration order. Every field is a byte array, so no
    ''' padding falls between them: _DPCode at offset 0, _DPID at 10, _BeneficiaryName at 20,
    ''' _PowerOfAttorney at 50 and _MarginBenefit at 51, 52 bytes in all.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
Public Structure DPInformation
        ''' <summary>
        ''' SizeConst sets how many bytes this array takes in the marshaled record. The DPCode
        ''' setter builds exactly 10 bytes to match.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _DPCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _DPID() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _BeneficiaryName() As Byte
        ''' <summary>
        ''' Each of these two flags takes one byte in the marshaled record.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _PowerOfAttorney() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _MarginBenefit() As Byte

        ''' <summary>
        ''' Reads and writes the 10-byte code. The setter's PadRight(11).Remove(10) matches
        ''' SizeConst 10 above.
        ''' </summary>
        Public Property DPCode() As String
            Get
                Return Byte2String(Me._DPCode)
            End Get
            Set(ByVal value As String)
                Me._DPCode = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' Same 10-byte width as DPCode, matching its SizeConst of 10.
        ''' </summary>
        Public Property DPID() As String
            Get
                Return Byte2String(Me._DPID)
            End Get
            Set(ByVal value As String)
                Me._DPID = System.Text.Encoding.ASCII.GetBytes(value.PadRight(11).Remove(10))
            End Set
        End Property
        ''' <summary>
        ''' PadRight(31).Remove(30) gives 30 bytes, equal to SizeConst 30 on _BeneficiaryName. A
        ''' 40-character name keeps its first 30 characters.
        ''' </summary>
        Public Property BeneficiaryName() As String
            Get
                Return Byte2String(Me._BeneficiaryName)
            End Get
            Set(ByVal value As String)
                Me._BeneficiaryName = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property

        ''' <summary>
        ''' Stores one byte, as the one-byte SizeConst requires. "No" becomes "N" and an empty
        ''' string becomes one space.
        ''' </summary>
        Public Property PowerOfAttorney() As String
            Get
                Return Byte2String(Me._PowerOfAttorney)
            End Get
            Set(ByVal value As String)
                Me._PowerOfAttorney = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property

        ''' <summary>
        ''' One byte, cut and padded the same way as PowerOfAttorney.
        ''' </summary>
        Public Property MarginBenefit() As String
            Get
                Return Byte2String(Me._MarginBenefit)
            End Get
            Set(ByVal value As String)
                Me._MarginBenefit = System.Text.Encoding.ASCII.GetBytes(value.PadRight(2).Remove(1))
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' Sequential layout with 2-byte packing puts FromDate at offset 0, ToDate at 4, bByDate at 8
    ''' and _RefNo at 12, for 42 bytes in total.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Public Structure RejectedResult
        ''' <summary>
        ''' Dim inside a Structure declares a public field, so FromDate, ToDate and bByDate are
        ''' accessible like the Public array below.
        ''' </summary>
        Dim FromDate As UInt32
        Dim ToDate As UInt32
        ''' <summary>
        ''' Boolean has no MarshalAs here, so in a structure it marshals by default as a four-byte
        ''' Win32 BOOL. That puts _RefNo at offset 12, not 9.
        ''' </summary>
        Dim bByDate As Boolean
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte
        ''' <summary>
        ''' The getter returns "" when _RefNo has never been assigned, as in a New or default
        ''' RejectedResult whose array field is still Nothing.
        ''' </summary>
        Public Property RefNo() As String
            Get
                If Not IsNothing(Me._RefNo) Then
                    Return Byte2String(Me._RefNo)
                Else
                    Return ""
                End If
            End Get
            Set(ByVal value As String)
                ' Writes 30 bytes to match SizeConst 30. Reading the property afterwards goes
                ' through Byte2String, not the empty-string branch.
                Me._RefNo = System.Text.Encoding.ASCII.GetBytes(value.PadRight(31).Remove(30))
            End Set
        End Property
    End Structure

    <StructLayout(LayoutKind.Sequential, Pack:=2)> _
    Partial Public Structure ReportDetails
        ''' <summary>
        ''' No properties size these arrays, so code that assigns them must itself provide arrays of
        ''' the SizeConst length. Offsets run _ClientCode 0, _ReasonsCode 10, _Comments 510, _RefNo
        ''' 765, _ClientName 795, _PANNO 895, _PODNo 905 and _VendorName 920.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _ClientCode() As Byte
        ''' <summary>
        ''' The largest block in the record: 500 bytes, from offset 10 to 509.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=500)> Public _ReasonsCode() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=255)> Public _Comments() As Byte
        ''' <summary>
        ''' Same 30-byte width as RejectedResult._RefNo, so a reference number fits in either record
        ''' without cutting.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=30)> Public _RefNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Public _ClientName() As Byte
        ''' <summary>
        ''' Only 10 bytes, half the 20 that the PanNo setter in LDFileDetails produces.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=10)> Public _PANNO() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=15)> Public _PODNo() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=100)> Public _VendorName() As Byte

        ''' <summary>
        ''' Starts at offset 1020, right after _VendorName. With 2-byte packing an Integer needs
        ''' only even alignment, and 1020 is even, so no padding is inserted.
        ''' </summary>
        Public DispatchDate As Integer

        ''' <summary>
        ''' _Online sits at offset 1024 and _Offline at 1025. Together they bring the next offset
        ''' back to an even 1026.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _Online() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _Offline() As Byte

        ''' <summary>
        ''' Offset 1026. Because packing caps alignment at 2, no gap is added to reach a multiple of
        ''' 4.
        ''' </summary>
        Public Update As Integer

        ''' <summary>
        ''' _Equity, _Commodity and _DP occupy offsets 1030 to 1032. The record ends at 1033 bytes
        ''' and is rounded up to 1034 to keep 2-byte alignment.
        ''' </summary>
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _Equity() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _Commodity() As Byte
        <MarshalAs(UnmanagedType.ByValArray, SizeConst:=1)> Public _DP() As Byte
    End Structure
End Module
