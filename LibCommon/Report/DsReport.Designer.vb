Namespace Report
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DsReport"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Public Class DsReport
    Inherits Global.System.Data.DataSet
    
    Private tableTok As TokDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("Tok")) Is Nothing) Then
                MyBase.Tables.Add(New TokDataTable(ds.Tables("Tok")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Tok() As TokDataTable
        Get
            Return Me.tableTok
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As DsReport = CType(MyBase.Clone,DsReport)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Tok")) Is Nothing) Then
                MyBase.Tables.Add(New TokDataTable(ds.Tables("Tok")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableTok = CType(MyBase.Tables("Tok"),TokDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTok) Is Nothing) Then
                Me.tableTok.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "DsReport"
        Me.Prefix = ""
        Me.Namespace = "http://Report/DsReport.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableTok = New TokDataTable()
        MyBase.Tables.Add(Me.tableTok)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeTok() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As DsReport = New DsReport()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    '''<summary>
    '''印刷対象のデータのみを返します
    '''</summary>
    Public Function CopyPrintData(ByVal isPrint As Boolean) As DsReport
        Dim ds As DsReport = CType(Me.Copy, DsReport)

        Dim rows() As Global.System.Data.DataRow
        'まず印刷対象していない行を削除する
        rows = ds.Tok.Select("IsPrint=" & CStr(Not isPrint))
        For Each row As Global.System.Data.DataRow In rows
            row.Delete()
        Next

        Return ds
    End Function

    '''<summary>
    '''指定されたデータのみを含んだDsReportを作成する
    '''</summary>
    Public Function CopyData(ByVal index As Integer) As DsReport
        Dim ds As New DsReport
        Dim row As TokRow = Me.Tok.Item(index)

        ds.Tok.Rows.Add(row.ItemArray)

        Return ds
    End Function
  'ダミーのテスト用データを作成する
    Public Shared Function CreateDumyData(ByVal iDataCount As Integer) As DsReport

        Dim ds As New DsReport
        For i As Integer = 1 To iDataCount
            Dim row As TokRow = ds.Tok.NewTokRow
            row.SeqNo = i
            row.Shimei = "氏名＿４５６７８９０１２３４５６７８９０"
            row.Kaisha = "会社名＿５７８９０１２３４５６７８９０"
            row.Busho = "部署＿４５６７８９０１２３４５６７８９０"
            row.Yakushoku = "役職＿４５６７８９０１２３４５６７８９０"
            row.Keisho = "敬称＿４５６７８９０"
            row.YubinNo = "123-4567"
            row.Addr1 = "住所１＿５６７８９０１２３４５６７８９０"
            row.Addr2 = "住所２＿５６７８９０１２３４５６７８９０"
            row.Maker = "メーカー＿６７８９０１２３４５６７８９０"
            row.Shashu = "車種＿４５６７８９０１２３４５６７８９０"
            row.TypeName = "タイプ名＿６７８９０１２３４５６７８９０"
            row.SharyoNo = "車両番号＿６７８９０１２３４５６７８９０"
            row.ShataiNo = "車体番号＿６７８９０１２３４５６７８９０"
            row.ShonendoTorokuDate = "2000年01月01日"
            row.ShakenKigen = "2000年01月01日"
            row.JibaisekiKigen = "2000年01月01日"
            ds.Tok.Rows.Add(row)
        Next

        Return ds
    End Function


    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Public Class TokDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Private columnSeqNo As Global.System.Data.DataColumn

        '氏名
        Private columnShimei As Global.System.Data.DataColumn

        '会社
        Private columnKaisha As Global.System.Data.DataColumn

        '部署
        Private columnBusho As Global.System.Data.DataColumn

        '役職
        Private columnYakushoku As Global.System.Data.DataColumn

        '敬称
        Private columnKeisho As Global.System.Data.DataColumn

        '郵便番号
        Private columnYubinNo As Global.System.Data.DataColumn

        '住所１
        Private columnAddr1 As Global.System.Data.DataColumn

        '住所2
        Private columnAddr2 As Global.System.Data.DataColumn

        '自動車：メーカ
        Private columnMaker As Global.System.Data.DataColumn

        '自動車：車種
        Private columnShashu As Global.System.Data.DataColumn

        '自動車：タイプ名
        Private columnTypeName As Global.System.Data.DataColumn

        '自動車：車両番号
        Private columnSharyoNo As Global.System.Data.DataColumn

        '自動車：車体番号
        Private columnShataiNo As Global.System.Data.DataColumn

        '自動車：初年度登録
        Private columnShonendoTorokuDate As Global.System.Data.DataColumn

        '自動車：車検期限
        Private columnShakenKigen As Global.System.Data.DataColumn

        '自動車：自賠責期限
        Private columnJibaisekiKigen As Global.System.Data.DataColumn

        Private columnErrorContent As Global.System.Data.DataColumn

        Private columnWarningContent As Global.System.Data.DataColumn

        Private columnIsPrint As Global.System.Data.DataColumn

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New()
            MyBase.New()
            Me.TableName = "Tok"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property SeqNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeqNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ShimeiColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShimei
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property KaishaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKaisha
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property BushoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusho
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property YakushokuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYakushoku
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property KeishoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnKeisho
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property YubinNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnYubinNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Addr1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr1
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Addr2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddr2
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property MakerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMaker
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ShashuColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShashu
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TypeNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTypeName
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property SharyoNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSharyoNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ShataiNoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShataiNo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ShonendoTorokuDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShonendoTorokuDate
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ShakenKigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShakenKigen
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property JibaisekiKigenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJibaisekiKigen
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property ErrorContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorContent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property WarningContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWarningContent
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property IsPrintColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIsPrint
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.ComponentModel.Browsable(False)> _
         Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Default ReadOnly Property Item(ByVal index As Integer) As TokRow
            Get
                Return CType(Me.Rows(index), TokRow)
            End Get
        End Property

        Public Event TokRowChanging As TokRowChangeEventHandler

        Public Event TokRowChanged As TokRowChangeEventHandler

        Public Event TokRowDeleting As TokRowChangeEventHandler

        Public Event TokRowDeleted As TokRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddTokRow(ByVal row As TokRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddTokRow( _
                    ByVal SeqNo As Integer, _
                    ByVal Shimei As String, _
                    ByVal Kaisha As String, _
                    ByVal Busho As String, _
                    ByVal Yakushoku As String, _
                    ByVal Keisho As String, _
                    ByVal YubinNo As String, _
                    ByVal Addr1 As String, _
                    ByVal Addr2 As String, _
                    ByVal Maker As String, _
                    ByVal Shashu As String, _
                    ByVal TypeName As String, _
                    ByVal SharyoNo As String, _
                    ByVal ShataiNo As String, _
                    ByVal ShonendoTorokuDate As String, _
                    ByVal ShakenKigen As String, _
                    ByVal JibaisekiKigen As String, _
                    ByVal ErrorContent As String, _
                    ByVal WarningContent As String, _
                    ByVal IsPrint As Boolean) _
                    As TokRow
            Dim rowTokRow As TokRow = CType(Me.NewRow, TokRow)
            Dim columnValuesArray() As Object = New Object() {SeqNo, Shimei, Kaisha, Busho, Yakushoku, Keisho, YubinNo, Addr1, Addr2, Maker, Shashu, TypeName, SharyoNo, ShataiNo, ShonendoTorokuDate, ShakenKigen, JibaisekiKigen, ErrorContent, WarningContent, IsPrint}
            rowTokRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTokRow)
            Return rowTokRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindBySeqNo(ByVal SeqNo As Integer) As TokRow
            Return CType(Me.Rows.Find(New Object() {SeqNo}), TokRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TokDataTable = CType(MyBase.Clone, TokDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TokDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub InitVars()
            Me.columnSeqNo = MyBase.Columns("SeqNo")

            Me.columnShimei = MyBase.Columns("Shimei")

            Me.columnKaisha = MyBase.Columns("Kaisha")

            Me.columnBusho = MyBase.Columns("Busho")

            Me.columnYakushoku = MyBase.Columns("Yakushoku")

            Me.columnKeisho = MyBase.Columns("Keisho")

            Me.columnYubinNo = MyBase.Columns("YubinNo")

            Me.columnAddr1 = MyBase.Columns("Addr1")

            Me.columnAddr2 = MyBase.Columns("Addr2")

            Me.columnMaker = MyBase.Columns("Maker")

            Me.columnShashu = MyBase.Columns("Shashu")

            Me.columnTypeName = MyBase.Columns("TypeName")

            Me.columnSharyoNo = MyBase.Columns("SharyoNo")

            Me.columnShataiNo = MyBase.Columns("ShataiNo")

            Me.columnShonendoTorokuDate = MyBase.Columns("ShonendoTorokuDate")

            Me.columnShakenKigen = MyBase.Columns("ShakenKigen")

            Me.columnJibaisekiKigen = MyBase.Columns("JibaisekiKigen")

            Me.columnErrorContent = MyBase.Columns("ErrorContent")

            Me.columnWarningContent = MyBase.Columns("WarningContent")

            Me.columnIsPrint = MyBase.Columns("IsPrint")

        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Private Sub InitClass()
            Me.columnSeqNo = New Global.System.Data.DataColumn("SeqNo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeqNo)
            Me.columnShimei = New Global.System.Data.DataColumn("Shimei", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShimei)
            Me.columnKaisha = New Global.System.Data.DataColumn("Kaisha", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKaisha)
            Me.columnBusho = New Global.System.Data.DataColumn("Busho", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBusho)
            Me.columnYakushoku = New Global.System.Data.DataColumn("Yakushoku", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYakushoku)
            Me.columnKeisho = New Global.System.Data.DataColumn("Keisho", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKeisho)
            Me.columnYubinNo = New Global.System.Data.DataColumn("YubinNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnYubinNo)
            Me.columnAddr1 = New Global.System.Data.DataColumn("Addr1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr1)
            Me.columnAddr2 = New Global.System.Data.DataColumn("Addr2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAddr2)
            Me.columnMaker = New Global.System.Data.DataColumn("Maker", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMaker)
            Me.columnShashu = New Global.System.Data.DataColumn("Shashu", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShashu)
            Me.columnTypeName = New Global.System.Data.DataColumn("TypeName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTypeName)
            Me.columnSharyoNo = New Global.System.Data.DataColumn("SharyoNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSharyoNo)
            Me.columnShataiNo = New Global.System.Data.DataColumn("ShataiNo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShataiNo)
            Me.columnShonendoTorokuDate = New Global.System.Data.DataColumn("ShonendoTorokuDate", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShonendoTorokuDate)
            Me.columnShakenKigen = New Global.System.Data.DataColumn("ShakenKigen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnShakenKigen)
            Me.columnJibaisekiKigen = New Global.System.Data.DataColumn("JibaisekiKigen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJibaisekiKigen)
            Me.columnErrorContent = New Global.System.Data.DataColumn("ErrorContent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorContent)
            Me.columnWarningContent = New Global.System.Data.DataColumn("WarningContent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWarningContent)
            Me.columnIsPrint = New Global.System.Data.DataColumn("IsPrint", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIsPrint)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSeqNo}, True))
            Me.columnSeqNo.AllowDBNull = False
            Me.columnSeqNo.Unique = True
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewTokRow() As TokRow
            Return CType(Me.NewRow, TokRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TokRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TokRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.TokRowChangedEvent) Is Nothing) Then
                RaiseEvent TokRowChanged(Me, New TokRowChangeEvent(CType(e.Row, TokRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.TokRowChangingEvent) Is Nothing) Then
                RaiseEvent TokRowChanging(Me, New TokRowChangeEvent(CType(e.Row, TokRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.TokRowDeletedEvent) Is Nothing) Then
                RaiseEvent TokRowDeleted(Me, New TokRowChangeEvent(CType(e.Row, TokRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.TokRowDeletingEvent) Is Nothing) Then
                RaiseEvent TokRowDeleting(Me, New TokRowChangeEvent(CType(e.Row, TokRow), e.Action))
            End If
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub RemoveTokRow(ByVal row As TokRow)
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As DsReport = New DsReport()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "TokDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function

        Private Sub TokDataTable_ColumnChanging( _
                ByVal sender As Object, _
                ByVal e As DataColumnChangeEventArgs) _
                Handles Me.ColumnChanging
            If e.Column.ColumnName = Me.ShonendoTorokuDateColumn.ColumnName Then
            End If
        End Sub

    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TokRow
        Inherits Global.System.Data.DataRow

        Private tableTok As TokDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTok = CType(Me.Table, TokDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property SeqNo() As Integer
            Get
                Return CType(Me(Me.tableTok.SeqNoColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableTok.SeqNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Shimei() As String
            Get
                If Me.IsShimeiNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ShimeiColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ShimeiColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Kaisha() As String
            Get
                If Me.IsKaishaNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.KaishaColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.KaishaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Busho() As String
            Get
                If Me.IsBushoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.BushoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.BushoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Yakushoku() As String
            Get
                If Me.IsYakushokuNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.YakushokuColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.YakushokuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Keisho() As String
            Get
                If Me.IsKeishoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.KeishoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.KeishoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property YubinNo() As String
            Get
                If Me.IsYubinNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.YubinNoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.YubinNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Addr1() As String
            Get
                If Me.IsAddr1Null Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.Addr1Column), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.Addr1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Addr2() As String
            Get
                If Me.IsAddr2Null Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.Addr2Column), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.Addr2Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Maker() As String
            Get
                If Me.IsMakerNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.MakerColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.MakerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property Shashu() As String
            Get
                If Me.IsShashuNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ShashuColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ShashuColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property TypeName() As String
            Get
                If Me.IsTypeNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.TypeNameColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.TypeNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property SharyoNo() As String
            Get
                If Me.IsSharyoNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.SharyoNoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.SharyoNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShataiNo() As String
            Get
                If Me.IsShataiNoNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ShataiNoColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ShataiNoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShonendoTorokuDate() As String
            Get
                If Me.IsShonendoTorokuDateNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ShonendoTorokuDateColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ShonendoTorokuDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ShakenKigen() As String
            Get
                If Me.IsShakenKigenNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ShakenKigenColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ShakenKigenColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property JibaisekiKigen() As String
            Get
                If Me.IsJibaisekiKigenNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.JibaisekiKigenColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.JibaisekiKigenColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property ErrorContent() As String
            Get
                If Me.IsErrorContentNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.ErrorContentColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.ErrorContentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property WarningContent() As String
            Get
                If Me.IsWarningContentNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableTok.WarningContentColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableTok.WarningContentColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Property IsPrint() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableTok.IsPrintColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("テーブル 'Tok' にある列 'IsPrint' の値は DBNull です。", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableTok.IsPrintColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsShimeiNull() As Boolean
            Return Me.IsNull(Me.tableTok.ShimeiColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetShimeiNull()
            Me(Me.tableTok.ShimeiColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsKaishaNull() As Boolean
            Return Me.IsNull(Me.tableTok.KaishaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetKaishaNull()
            Me(Me.tableTok.KaishaColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsBushoNull() As Boolean
            Return Me.IsNull(Me.tableTok.BushoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetBushoNull()
            Me(Me.tableTok.BushoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsYakushokuNull() As Boolean
            Return Me.IsNull(Me.tableTok.YakushokuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetYakushokuNull()
            Me(Me.tableTok.YakushokuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsKeishoNull() As Boolean
            Return Me.IsNull(Me.tableTok.KeishoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetKeishoNull()
            Me(Me.tableTok.KeishoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsYubinNoNull() As Boolean
            Return Me.IsNull(Me.tableTok.YubinNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetYubinNoNull()
            Me(Me.tableTok.YubinNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsAddr1Null() As Boolean
            Return Me.IsNull(Me.tableTok.Addr1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetAddr1Null()
            Me(Me.tableTok.Addr1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsAddr2Null() As Boolean
            Return Me.IsNull(Me.tableTok.Addr2Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetAddr2Null()
            Me(Me.tableTok.Addr2Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsMakerNull() As Boolean
            Return Me.IsNull(Me.tableTok.MakerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetMakerNull()
            Me(Me.tableTok.MakerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsShashuNull() As Boolean
            Return Me.IsNull(Me.tableTok.ShashuColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetShashuNull()
            Me(Me.tableTok.ShashuColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsTypeNameNull() As Boolean
            Return Me.IsNull(Me.tableTok.TypeNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetTypeNameNull()
            Me(Me.tableTok.TypeNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsSharyoNoNull() As Boolean
            Return Me.IsNull(Me.tableTok.SharyoNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetSharyoNoNull()
            Me(Me.tableTok.SharyoNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsShataiNoNull() As Boolean
            Return Me.IsNull(Me.tableTok.ShataiNoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetShataiNoNull()
            Me(Me.tableTok.ShataiNoColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsShonendoTorokuDateNull() As Boolean
            Return Me.IsNull(Me.tableTok.ShonendoTorokuDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetShonendoTorokuDateNull()
            Me(Me.tableTok.ShonendoTorokuDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsShakenKigenNull() As Boolean
            Return Me.IsNull(Me.tableTok.ShakenKigenColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetShakenKigenNull()
            Me(Me.tableTok.ShakenKigenColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsJibaisekiKigenNull() As Boolean
            Return Me.IsNull(Me.tableTok.JibaisekiKigenColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetJibaisekiKigenNull()
            Me(Me.tableTok.JibaisekiKigenColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsErrorContentNull() As Boolean
            Return Me.IsNull(Me.tableTok.ErrorContentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetErrorContentNull()
            Me(Me.tableTok.ErrorContentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsWarningContentNull() As Boolean
            Return Me.IsNull(Me.tableTok.WarningContentColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetWarningContentNull()
            Me(Me.tableTok.WarningContentColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Function IsIsPrintNull() As Boolean
            Return Me.IsNull(Me.tableTok.IsPrintColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub SetIsPrintNull()
            Me(Me.tableTok.IsPrintColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class TokRowChangeEvent
        Inherits Global.System.EventArgs

        Private eventRow As TokRow

        Private eventAction As Global.System.Data.DataRowAction

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public Sub New(ByVal row As TokRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New()
            Me.eventRow = row
            Me.eventAction = action
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Row() As TokRow
            Get
                Return Me.eventRow
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
         Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class

    Public Delegate Sub TokRowChangeEventHandler(ByVal sender As Object, ByVal e As TokRowChangeEvent)
End Class
End Namespace
