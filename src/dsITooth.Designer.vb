Partial Public Class dsITooth
    Inherits Global.System.Data.DataSet
    
    Private tabletblMHCP As tblMHCPDataTable
    
    Private tabletblAddress As tblAddressDataTable
    
    Private relationFK_tblMHCP_tblAddress As Global.System.Data.DataRelation
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsITooth"
        Me.tabletblMHCP = New tblMHCPDataTable()
        MyBase.Tables.Add(Me.tabletblMHCP)
        Me.tabletblAddress = New tblAddressDataTable()
        MyBase.Tables.Add(Me.tabletblAddress)
        Me.relationFK_tblMHCP_tblAddress = New Global.System.Data.DataRelation("FK_tblMHCP_tblAddress", New Global.System.Data.DataColumn() {Me.tabletblAddress.idColumn}, New Global.System.Data.DataColumn() {Me.tabletblMHCP.FK_AddressIDColumn}, false)
        Me.Relations.Add(Me.relationFK_tblMHCP_tblAddress)
    End Sub
    
    Partial Public Class tblMHCPDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblMHCPRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        Private columnnGrpPracNo As Global.System.Data.DataColumn
        
        Private columnnPracNo As Global.System.Data.DataColumn
        
        Private columnnPartnerNo As Global.System.Data.DataColumn
        
        Private columnnSAMDONo As Global.System.Data.DataColumn
        
        Private columnfk_Values_Dicipline As Global.System.Data.DataColumn
        
        Private columntTitle As Global.System.Data.DataColumn
        
        Private columntInitials As Global.System.Data.DataColumn
        
        Private columntPracticeName As Global.System.Data.DataColumn
        
        Private columntSurname As Global.System.Data.DataColumn
        
        Private columntLanguage As Global.System.Data.DataColumn
        
        Private columntID As Global.System.Data.DataColumn
        
        Private columntIDType As Global.System.Data.DataColumn
        
        Private columntCountry As Global.System.Data.DataColumn
        
        Private columntProvince As Global.System.Data.DataColumn
        
        Private columntPlanCode As Global.System.Data.DataColumn
        
        Private columntPayMethod As Global.System.Data.DataColumn
        
        Private columntBank As Global.System.Data.DataColumn
        
        Private columntBnkAccName As Global.System.Data.DataColumn
        
        Private columntBnkBranch As Global.System.Data.DataColumn
        
        Private columntBnkBranchCode As Global.System.Data.DataColumn
        
        Private columntBnkAccNo As Global.System.Data.DataColumn
        
        Private columntBnkAccType As Global.System.Data.DataColumn
        
        Private columndRegStartDate As Global.System.Data.DataColumn
        
        Private columndRegEndDate As Global.System.Data.DataColumn
        
        Private columndSusStartDate As Global.System.Data.DataColumn
        
        Private columnDSusEndDate As Global.System.Data.DataColumn
        
        Private columntStatus As Global.System.Data.DataColumn
        
        Private columntLUPUser As Global.System.Data.DataColumn
        
        Private columntLUPDate As Global.System.Data.DataColumn
        
        Private columnFK_AddressID As Global.System.Data.DataColumn
        
        Private columntVATNo As Global.System.Data.DataColumn
        
        Private columntGrpPracDicipline As Global.System.Data.DataColumn
        
        Private columntGrpPracSubDicipline As Global.System.Data.DataColumn
        
        Private columntPracSubDicipline As Global.System.Data.DataColumn
        
        Private columntPracType As Global.System.Data.DataColumn
        
        Private columnnNumPartners As Global.System.Data.DataColumn
        
        Private columntFirstName As Global.System.Data.DataColumn
        
        Private columnblnIsCo As Global.System.Data.DataColumn
        
        Private columntTradingName As Global.System.Data.DataColumn
        
        Private columntCoRegNo As Global.System.Data.DataColumn
        
        Private columnblnDispensing As Global.System.Data.DataColumn
        
        Private columndteDispensing As Global.System.Data.DataColumn
        
        Private columndteRegEffDate As Global.System.Data.DataColumn
        
        Private columndteLastUpdate As Global.System.Data.DataColumn
        
        Private columntxtLastAction As Global.System.Data.DataColumn
        
        Private columnblnEDI As Global.System.Data.DataColumn
        
        Private columntxtEDIVAN As Global.System.Data.DataColumn
        
        Private columnintBHFID As Global.System.Data.DataColumn
        
        Private columntPrevStatus As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblMHCP"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nGrpPracNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnGrpPracNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nPracNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPracNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nPartnerNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnPartnerNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nSAMDONoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnSAMDONo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property fk_Values_DiciplineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnfk_Values_Dicipline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTitle
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tInitialsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntInitials
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPracticeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPracticeName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tSurnameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntSurname
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLanguageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLanguage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tIDTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntIDType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tCountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tProvinceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntProvince
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPlanCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPlanCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPayMethodColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPayMethod
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBankColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBank
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBnkAccNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBnkAccName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBnkBranchColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBnkBranch
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBnkBranchCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBnkBranchCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBnkAccNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBnkAccNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tBnkAccTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntBnkAccType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dRegStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndRegStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dRegEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndRegEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dSusStartDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndSusStartDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DSusEndDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDSusEndDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLUPUserColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLUPUser
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tLUPDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntLUPDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FK_AddressIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFK_AddressID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tVATNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntVATNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tGrpPracDiciplineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntGrpPracDicipline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tGrpPracSubDiciplineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntGrpPracSubDicipline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPracSubDiciplineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPracSubDicipline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPracTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPracType
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nNumPartnersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnNumPartners
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tFirstNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntFirstName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property blnIsCoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnblnIsCo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tTradingNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntTradingName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tCoRegNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntCoRegNo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property blnDispensingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnblnDispensing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dteDispensingColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndteDispensing
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dteRegEffDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndteRegEffDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property dteLastUpdateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columndteLastUpdate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property txtLastActionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxtLastAction
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property blnEDIColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnblnEDI
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property txtEDIVANColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntxtEDIVAN
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property intBHFIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnintBHFID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property tPrevStatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columntPrevStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As tblMHCPRow
            Get
                Return CType(Me.Rows(index),tblMHCPRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblMHCPRowChanging As tblMHCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblMHCPRowChanged As tblMHCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblMHCPRowDeleting As tblMHCPRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event tblMHCPRowDeleted As tblMHCPRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddtblMHCPRow(ByVal row As tblMHCPRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddtblMHCPRow( _
                    ByVal nGrpPracNo As String,  _
                    ByVal nPracNo As String,  _
                    ByVal nPartnerNo As String,  _
                    ByVal nSAMDONo As String,  _
                    ByVal fk_Values_Dicipline As String,  _
                    ByVal tTitle As String,  _
                    ByVal tInitials As String,  _
                    ByVal tPracticeName As String,  _
                    ByVal tSurname As String,  _
                    ByVal tLanguage As String,  _
                    ByVal tID As String,  _
                    ByVal tIDType As String,  _
                    ByVal tCountry As String,  _
                    ByVal tProvince As String,  _
                    ByVal tPlanCode As String,  _
                    ByVal tPayMethod As String,  _
                    ByVal tBank As String,  _
                    ByVal tBnkAccName As String,  _
                    ByVal tBnkBranch As String,  _
                    ByVal tBnkBranchCode As String,  _
                    ByVal tBnkAccNo As String,  _
                    ByVal tBnkAccType As String,  _
                    ByVal dRegStartDate As Date,  _
                    ByVal dRegEndDate As Date,  _
                    ByVal dSusStartDate As Date,  _
                    ByVal DSusEndDate As Date,  _
                    ByVal tStatus As String,  _
                    ByVal tLUPUser As String,  _
                    ByVal tLUPDate As Date,  _
                    ByVal parenttblAddressRowByFK_tblMHCP_tblAddress As tblAddressRow,  _
                    ByVal tVATNo As String,  _
                    ByVal tGrpPracDicipline As String,  _
                    ByVal tGrpPracSubDicipline As String,  _
                    ByVal tPracSubDicipline As String,  _
                    ByVal tPracType As String,  _
                    ByVal nNumPartners As Integer,  _
                    ByVal tFirstName As String,  _
                    ByVal blnIsCo As Boolean,  _
                    ByVal tTradingName As String,  _
                    ByVal tCoRegNo As String,  _
                    ByVal blnDispensing As Boolean,  _
                    ByVal dteDispensing As Date,  _
                    ByVal dteRegEffDate As Date,  _
                    ByVal dteLastUpdate As Date,  _
                    ByVal txtLastAction As String,  _
                    ByVal blnEDI As Boolean,  _
                    ByVal txtEDIVAN As String,  _
                    ByVal intBHFID As Integer,  _
                    ByVal tPrevStatus As String) As tblMHCPRow
            Dim rowtblMHCPRow As tblMHCPRow = CType(Me.NewRow,tblMHCPRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, nGrpPracNo, nPracNo, nPartnerNo, nSAMDONo, fk_Values_Dicipline, tTitle, tInitials, tPracticeName, tSurname, tLanguage, tID, tIDType, tCountry, tProvince, tPlanCode, tPayMethod, tBank, tBnkAccName, tBnkBranch, tBnkBranchCode, tBnkAccNo, tBnkAccType, dRegStartDate, dRegEndDate, dSusStartDate, DSusEndDate, tStatus, tLUPUser, tLUPDate, Nothing, tVATNo, tGrpPracDicipline, tGrpPracSubDicipline, tPracSubDicipline, tPracType, nNumPartners, tFirstName, blnIsCo, tTradingName, tCoRegNo, blnDispensing, dteDispensing, dteRegEffDate, dteLastUpdate, txtLastAction, blnEDI, txtEDIVAN, intBHFID, tPrevStatus}
            If (Not (parenttblAddressRowByFK_tblMHCP_tblAddress) Is Nothing) Then
                columnValuesArray(30) = parenttblAddressRowByFK_tblMHCP_tblAddress(0)
            End If
            rowtblMHCPRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowtblMHCPRow)
            Return rowtblMHCPRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function FindByid(ByVal id As Long) As tblMHCPRow
            Return CType(Me.Rows.Find(New Object() {id}),tblMHCPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As tblMHCPDataTable = CType(MyBase.Clone,tblMHCPDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New tblMHCPDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnid = MyBase.Columns("id")
            Me.columnnGrpPracNo = MyBase.Columns("nGrpPracNo")
            Me.columnnPracNo = MyBase.Columns("nPracNo")
            Me.columnnPartnerNo = MyBase.Columns("nPartnerNo")
            Me.columnnSAMDONo = MyBase.Columns("nSAMDONo")
            Me.columnfk_Values_Dicipline = MyBase.Columns("fk_Values_Dicipline")
            Me.columntTitle = MyBase.Columns("tTitle")
            Me.columntInitials = MyBase.Columns("tInitials")
            Me.columntPracticeName = MyBase.Columns("tPracticeName")
            Me.columntSurname = MyBase.Columns("tSurname")
            Me.columntLanguage = MyBase.Columns("tLanguage")
            Me.columntID = MyBase.Columns("tID")
            Me.columntIDType = MyBase.Columns("tIDType")
            Me.columntCountry = MyBase.Columns("tCountry")
            Me.columntProvince = MyBase.Columns("tProvince")
            Me.columntPlanCode = MyBase.Columns("tPlanCode")
            Me.columntPayMethod = MyBase.Columns("tPayMethod")
            Me.columntBank = MyBase.Columns("tBank")
            Me.columntBnkAccName = MyBase.Columns("tBnkAccName")
            Me.columntBnkBranch = MyBase.Columns("tBnkBranch")
            Me.columntBnkBranchCode = MyBase.Columns("tBnkBranchCode")
            Me.columntBnkAccNo = MyBase.Columns("tBnkAccNo")
            Me.columntBnkAccType = MyBase.Columns("tBnkAccType")
            Me.columndRegStartDate = MyBase.Columns("dRegStartDate")
            Me.columndRegEndDate = MyBase.Columns("dRegEndDate")
            Me.columndSusStartDate = MyBase.Columns("dSusStartDate")
            Me.columnDSusEndDate = MyBase.Columns("DSusEndDate")
            Me.columntStatus = MyBase.Columns("tStatus")
            Me.columntLUPUser = MyBase.Columns("tLUPUser")
            Me.columntLUPDate = MyBase.Columns("tLUPDate")
            Me.columnFK_AddressID = MyBase.Columns("FK_AddressID")
            Me.columntVATNo = MyBase.Columns("tVATNo")
            Me.columntGrpPracDicipline = MyBase.Columns("tGrpPracDicipline")
            Me.columntGrpPracSubDicipline = MyBase.Columns("tGrpPracSubDicipline")
            Me.columntPracSubDicipline = MyBase.Columns("tPracSubDicipline")
            Me.columntPracType = MyBase.Columns("tPracType")
            Me.columnnNumPartners = MyBase.Columns("nNumPartners")
            Me.columntFirstName = MyBase.Columns("tFirstName")
            Me.columnblnIsCo = MyBase.Columns("blnIsCo")
            Me.columntTradingName = MyBase.Columns("tTradingName")
            Me.columntCoRegNo = MyBase.Columns("tCoRegNo")
            Me.columnblnDispensing = MyBase.Columns("blnDispensing")
            Me.columndteDispensing = MyBase.Columns("dteDispensing")
            Me.columndteRegEffDate = MyBase.Columns("dteRegEffDate")
            Me.columndteLastUpdate = MyBase.Columns("dteLastUpdate")
            Me.columntxtLastAction = MyBase.Columns("txtLastAction")
            Me.columnblnEDI = MyBase.Columns("blnEDI")
            Me.columntxtEDIVAN = MyBase.Columns("txtEDIVAN")
            Me.columnintBHFID = MyBase.Columns("intBHFID")
            Me.columntPrevStatus = MyBase.Columns("tPrevStatus")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.columnnGrpPracNo = New Global.System.Data.DataColumn("nGrpPracNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnGrpPracNo)
            Me.columnnPracNo = New Global.System.Data.DataColumn("nPracNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPracNo)
            Me.columnnPartnerNo = New Global.System.Data.DataColumn("nPartnerNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnPartnerNo)
            Me.columnnSAMDONo = New Global.System.Data.DataColumn("nSAMDONo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnSAMDONo)
            Me.columnfk_Values_Dicipline = New Global.System.Data.DataColumn("fk_Values_Dicipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnfk_Values_Dicipline)
            Me.columntTitle = New Global.System.Data.DataColumn("tTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTitle)
            Me.columntInitials = New Global.System.Data.DataColumn("tInitials", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntInitials)
            Me.columntPracticeName = New Global.System.Data.DataColumn("tPracticeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPracticeName)
            Me.columntSurname = New Global.System.Data.DataColumn("tSurname", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntSurname)
            Me.columntLanguage = New Global.System.Data.DataColumn("tLanguage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLanguage)
            Me.columntID = New Global.System.Data.DataColumn("tID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntID)
            Me.columntIDType = New Global.System.Data.DataColumn("tIDType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntIDType)
            Me.columntCountry = New Global.System.Data.DataColumn("tCountry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCountry)
            Me.columntProvince = New Global.System.Data.DataColumn("tProvince", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntProvince)
            Me.columntPlanCode = New Global.System.Data.DataColumn("tPlanCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPlanCode)
            Me.columntPayMethod = New Global.System.Data.DataColumn("tPayMethod", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPayMethod)
            Me.columntBank = New Global.System.Data.DataColumn("tBank", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBank)
            Me.columntBnkAccName = New Global.System.Data.DataColumn("tBnkAccName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBnkAccName)
            Me.columntBnkBranch = New Global.System.Data.DataColumn("tBnkBranch", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBnkBranch)
            Me.columntBnkBranchCode = New Global.System.Data.DataColumn("tBnkBranchCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBnkBranchCode)
            Me.columntBnkAccNo = New Global.System.Data.DataColumn("tBnkAccNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBnkAccNo)
            Me.columntBnkAccType = New Global.System.Data.DataColumn("tBnkAccType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntBnkAccType)
            Me.columndRegStartDate = New Global.System.Data.DataColumn("dRegStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndRegStartDate)
            Me.columndRegEndDate = New Global.System.Data.DataColumn("dRegEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndRegEndDate)
            Me.columndSusStartDate = New Global.System.Data.DataColumn("dSusStartDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndSusStartDate)
            Me.columnDSusEndDate = New Global.System.Data.DataColumn("DSusEndDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDSusEndDate)
            Me.columntStatus = New Global.System.Data.DataColumn("tStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntStatus)
            Me.columntLUPUser = New Global.System.Data.DataColumn("tLUPUser", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLUPUser)
            Me.columntLUPDate = New Global.System.Data.DataColumn("tLUPDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntLUPDate)
            Me.columnFK_AddressID = New Global.System.Data.DataColumn("FK_AddressID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFK_AddressID)
            Me.columntVATNo = New Global.System.Data.DataColumn("tVATNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntVATNo)
            Me.columntGrpPracDicipline = New Global.System.Data.DataColumn("tGrpPracDicipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntGrpPracDicipline)
            Me.columntGrpPracSubDicipline = New Global.System.Data.DataColumn("tGrpPracSubDicipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntGrpPracSubDicipline)
            Me.columntPracSubDicipline = New Global.System.Data.DataColumn("tPracSubDicipline", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPracSubDicipline)
            Me.columntPracType = New Global.System.Data.DataColumn("tPracType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPracType)
            Me.columnnNumPartners = New Global.System.Data.DataColumn("nNumPartners", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnNumPartners)
            Me.columntFirstName = New Global.System.Data.DataColumn("tFirstName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntFirstName)
            Me.columnblnIsCo = New Global.System.Data.DataColumn("blnIsCo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnblnIsCo)
            Me.columntTradingName = New Global.System.Data.DataColumn("tTradingName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntTradingName)
            Me.columntCoRegNo = New Global.System.Data.DataColumn("tCoRegNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntCoRegNo)
            Me.columnblnDispensing = New Global.System.Data.DataColumn("blnDispensing", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnblnDispensing)
            Me.columndteDispensing = New Global.System.Data.DataColumn("dteDispensing", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteDispensing)
            Me.columndteRegEffDate = New Global.System.Data.DataColumn("dteRegEffDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteRegEffDate)
            Me.columndteLastUpdate = New Global.System.Data.DataColumn("dteLastUpdate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columndteLastUpdate)
            Me.columntxtLastAction = New Global.System.Data.DataColumn("txtLastAction", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxtLastAction)
            Me.columnblnEDI = New Global.System.Data.DataColumn("blnEDI", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnblnEDI)
            Me.columntxtEDIVAN = New Global.System.Data.DataColumn("txtEDIVAN", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntxtEDIVAN)
            Me.columnintBHFID = New Global.System.Data.DataColumn("intBHFID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnintBHFID)
            Me.columntPrevStatus = New Global.System.Data.DataColumn("tPrevStatus", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columntPrevStatus)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
            Me.columnnGrpPracNo.MaxLength = 7
            Me.columnnPracNo.AllowDBNull = false
            Me.columnnPracNo.MaxLength = 7
            Me.columnnPartnerNo.MaxLength = 2
            Me.columnnSAMDONo.MaxLength = 2147483647
            Me.columnfk_Values_Dicipline.MaxLength = 3
            Me.columntTitle.MaxLength = 12
            Me.columntInitials.MaxLength = 12
            Me.columntPracticeName.MaxLength = 255
            Me.columntSurname.MaxLength = 30
            Me.columntLanguage.MaxLength = 20
            Me.columntID.MaxLength = 13
            Me.columntIDType.MaxLength = 2147483647
            Me.columntCountry.MaxLength = 50
            Me.columntProvince.MaxLength = 2147483647
            Me.columntPlanCode.MaxLength = 4
            Me.columntPayMethod.MaxLength = 10
            Me.columntBank.MaxLength = 2147483647
            Me.columntBnkAccName.MaxLength = 2147483647
            Me.columntBnkBranch.MaxLength = 2147483647
            Me.columntBnkBranchCode.MaxLength = 2147483647
            Me.columntBnkAccNo.MaxLength = 2147483647
            Me.columntBnkAccType.MaxLength = 2147483647
            Me.columntStatus.MaxLength = 15
            Me.columntLUPUser.MaxLength = 2147483647
            Me.columntVATNo.MaxLength = 2147483647
            Me.columntGrpPracDicipline.MaxLength = 3
            Me.columntGrpPracSubDicipline.MaxLength = 3
            Me.columntPracSubDicipline.MaxLength = 3
            Me.columntPracType.MaxLength = 1
            Me.columntFirstName.MaxLength = 50
            Me.columntTradingName.MaxLength = 50
            Me.columntCoRegNo.MaxLength = 50
            Me.columntxtLastAction.MaxLength = 50
            Me.columntxtEDIVAN.MaxLength = 50
            Me.columntPrevStatus.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewtblMHCPRow() As tblMHCPRow
            Return CType(Me.NewRow,tblMHCPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblMHCPRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblMHCPRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.tblMHCPRowChangedEvent) Is Nothing) Then
                RaiseEvent tblMHCPRowChanged(Me, New tblMHCPRowChangeEvent(CType(e.Row,tblMHCPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.tblMHCPRowChangingEvent) Is Nothing) Then
                RaiseEvent tblMHCPRowChanging(Me, New tblMHCPRowChangeEvent(CType(e.Row,tblMHCPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.tblMHCPRowDeletedEvent) Is Nothing) Then
                RaiseEvent tblMHCPRowDeleted(Me, New tblMHCPRowChangeEvent(CType(e.Row,tblMHCPRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.tblMHCPRowDeletingEvent) Is Nothing) Then
                RaiseEvent tblMHCPRowDeleting(Me, New tblMHCPRowChangeEvent(CType(e.Row,tblMHCPRow), e.Action))
            End If
        End Sub
        
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub tblMHCPRowChangeEventHandler(ByVal sender As Object, ByVal e As tblMHCPRowChangeEvent)
    
    Partial Public Class tblAddressDataTable
        Inherits Global.System.Data.TypedTableBase(Of tblAddressRow)
        
        Private columnid As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "tblAddress"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property idColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnid = New Global.System.Data.DataColumn("id", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnid)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnid}, true))
            Me.columnid.AutoIncrement = true
            Me.columnid.AutoIncrementSeed = -1
            Me.columnid.AutoIncrementStep = -1
            Me.columnid.AllowDBNull = false
            Me.columnid.ReadOnly = true
            Me.columnid.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New tblAddressRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(tblAddressRow)
        End Function
    End Class
    
    Partial Public Class tblMHCPRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tabletblMHCP = CType(Me.Table,tblMHCPDataTable)
        End Sub
    End Class
    
    Partial Public Class tblAddressRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub
    End Class
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class tblMHCPRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As tblMHCPRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As tblMHCPRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As tblMHCPRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class
