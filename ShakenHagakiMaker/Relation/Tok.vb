' Defines a fixed list of seventeen report fields, including name, company, address and vehicle
' entries, in a set order. The constructor adds them, and each named property returns its entry by
' list index, so the order of the Add calls and the indexes must stay in step. Every entry is
' built with -1 for all three system positions, so SetDefaultSelectFields leaves every SelectField
' at -1 here. RelationCollection.ReadXml only updates entries already present, so this constructor
' decides which fields saved data can restore.
Namespace Relation
    ''' <summary>
    ''' 取引先マスタ用リレーション保持コレクション
    ''' </summary>
    ''' <remarks></remarks>
    Public NotInheritable Class Tok
        Inherits RelationCollection

        Public Sub New()
            MyBase.New()

            ' SeqNo uses the eight-argument constructor with Visible False, so it starts hidden
            ' from selection; the other entries keep the default True.
            Me.Add(New RelationItem("SeqNo", "連番", False, False, False, -1, -1, -1))
            Me.Add(New RelationItem("Shimei", "氏名", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Kaisha", "会社名", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Busho", "部署", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Yakushoku", "役職", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Keisho", "敬称", False, False, -1, -1, -1))
            Me.Add(New RelationItem("YubinNo", "郵便番号", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Addr1", "住所１", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Addr2", "住所２", False, False, -1, -1, -1))

            Me.Add(New RelationItem("Maker", "メーカー", False, False, -1, -1, -1))
            Me.Add(New RelationItem("Shashu", "車種", False, False, -1, -1, -1))
            Me.Add(New RelationItem("TypeName", "タイプ名", False, False, -1, -1, -1))
            Me.Add(New RelationItem("SharyoNo", "車両番号", False, False, -1, -1, -1))
            Me.Add(New RelationItem("ShataiNo", "車体番号", False, False, -1, -1, -1))
            Me.Add(New RelationItem("ShonendoTorokuDate", "初年度登録年月日", False, False, -1, -1, -1))
            Me.Add(New RelationItem("ShakenKigen", "車検期限", False, False, -1, -1, -1))
            Me.Add(New RelationItem("JibaisekiKigen", "自賠責期限", False, False, -1, -1, -1))

        End Sub

        ''' <summary>
        ''' Each accessor returns a fixed index, for example Addr1 reads index 7; inserting or
        ''' reordering an Add above would make these accessors return the wrong entry.
        ''' </summary>
        Public ReadOnly Property SeqNo() As RelationItem
            Get
                Return Me(0)
            End Get
        End Property
        Public ReadOnly Property Shimei() As RelationItem
            Get
                Return Me(1)
            End Get
        End Property
        Public ReadOnly Property Kaisha() As RelationItem
            Get
                Return Me(2)
            End Get
        End Property
        Public ReadOnly Property Busho() As RelationItem
            Get
                Return Me(3)
            End Get
        End Property
        Public ReadOnly Property Yakushoku() As RelationItem
            Get
                Return Me(4)
            End Get
        End Property
        Public ReadOnly Property Keisho() As RelationItem
            Get
                Return Me(5)
            End Get
        End Property
        Public ReadOnly Property YubinNo() As RelationItem
            Get
                Return Me(6)
            End Get
        End Property
        Public ReadOnly Property Addr1() As RelationItem
            Get
                Return Me(7)
            End Get
        End Property
        Public ReadOnly Property Addr2() As RelationItem
            Get
                Return Me(8)
            End Get
        End Property
        Public ReadOnly Property Maker() As RelationItem
            Get
                Return Me(9)
            End Get
        End Property
        Public ReadOnly Property Shashu() As RelationItem
            Get
                Return Me(10)
            End Get
        End Property
        Public ReadOnly Property TypeName() As RelationItem
            Get
                Return Me(11)
            End Get
        End Property
        Public ReadOnly Property SharyoNo() As RelationItem
            Get
                Return Me(12)
            End Get
        End Property
        Public ReadOnly Property ShataiNo() As RelationItem
            Get
                Return Me(13)
            End Get
        End Property
        Public ReadOnly Property ShonendoTorokuDate() As RelationItem
            Get
                Return Me(14)
            End Get
        End Property
        Public ReadOnly Property ShakenKigen() As RelationItem
            Get
                Return Me(15)
            End Get
        End Property
        Public ReadOnly Property JibaisekiKigen() As RelationItem
            Get
                Return Me(16)
            End Get
        End Property
        ''' <summary>
        ''' True when no entry has a SelectField of 0 or more; an empty list also gives True.
        ''' </summary>
        Public ReadOnly Property IsSelectedFieldAllEmpty() As Boolean
            Get
                Dim bEmpty As Boolean = True

                For i As Integer = 0 To Me.Count - 1
                    ' Example: after ClearSelectField every value is -1 and the result is True;
                    ' setting only Addr1.SelectField to 0 makes the result False, and the loop
                    ' stops at index 7.
                    If Me(i).SelectField > -1 Then
                        bEmpty = False
                        Exit For
                    End If
                Next

                Return bEmpty
            End Get
        End Property

    End Class

End Namespace
