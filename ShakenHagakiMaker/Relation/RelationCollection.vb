' Keeps an ordered list of RelationItem entries, each linking a report field name to a chosen
' data-source field position, and saves that choice through custom XML handling.
' SetDefaultSelectFields fills every selection from one system's positions, ClearSelectField
' resets them all, and GetItem finds an entry by Name. ReadXml does not rebuild the list: a
' subclass constructor must already have added every entry, and saved values are only copied onto
' entries whose Name matches.
Namespace Relation
    ''' <summary>
    ''' 列尾とテーブルフィールド位置のリレーション保持コレクション
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()> _
    Public Class RelationCollection
        Inherits List(Of RelationItem)
        Implements System.Xml.Serialization.IXmlSerializable

        ''' <summary>
        ''' 各連携対象システム毎に選択時のデフォルト選択フィールドセット
        ''' </summary>
        ''' <param name="readSysKbn"></param>
        ''' <remarks></remarks>
        Public Sub SetDefaultSelectFields(ByVal readSysKbn As LocalConstant.ReadSystemType)
            ' Each item's SelectField is overwritten with its position for the chosen system; an
            ' unsupported value throws before any item is touched, so the earlier selection stays
            ' intact.
            Select Case readSysKbn
                Case LocalConstant.ReadSystemType.Yayoi
                    For i As Integer = 0 To Me.Count - 1
                        Me(i).SelectField = Me(i).YayoiField
                    Next

                Case LocalConstant.ReadSystemType.Bugyo
                    For i As Integer = 0 To Me.Count - 1
                        Me(i).SelectField = Me(i).BugyoField
                    Next

                Case LocalConstant.ReadSystemType.Pca
                    For i As Integer = 0 To Me.Count - 1
                        Me(i).SelectField = Me(i).PcaField
                    Next
                Case Else
                    'その他はデータ項目無し
                    Throw New ArgumentException("サポートしていないデータ種です。")

            End Select
        End Sub

        ''' <summary>
        ''' 選択中のフィールド位置をクリア
        ''' </summary>
        ''' <remarks></remarks>
        Public Sub ClearSelectField()

            For Each item As RelationItem In Me
                ' -1 marks "nothing selected"; IsSelectedFieldAllEmpty treats any value above -1
                ' as a selection.
                item.SelectField = -1
            Next
        End Sub

        Public Function GetItem(ByVal name As String) As RelationItem
            ' Linear search that returns the first entry whose Name matches, or Nothing when none
            ' does, so callers must check for Nothing.
            For i As Integer = 0 To Me.Count - 1
                If name = Me(i).Name Then
                    Return Me(i)
                End If
            Next
            Return Nothing
        End Function

#Region " IXmlSerializable "
        Public Function GetSchema() As System.Xml.Schema.XmlSchema Implements System.Xml.Serialization.IXmlSerializable.GetSchema
            Return Nothing
        End Function

        Public Sub ReadXml(ByVal reader As System.Xml.XmlReader) Implements System.Xml.Serialization.IXmlSerializable.ReadXml

            Dim s As New Xml.Serialization.XmlSerializer(GetType(RelationItem))
            reader.ReadStartElement()

            Try
                While reader.NodeType <> Xml.XmlNodeType.EndElement

                    Dim item As RelationItem = CType(s.Deserialize(reader), RelationItem)

                    ' A saved entry with no matching Name is dropped, and its position in the file
                    ' is ignored; only existing entries receive values.
                    For i As Integer = 0 To Me.Count - 1
                        If Me(i).Name = item.Name Then
                            Me(i).SelectField = item.SelectField

                            ' Without UseCustom only the selected position is restored, and
                            ' display name and visibility keep their constructor values.
                            If Setting.Ini.Instance.UseCustom = False Then Exit For

                            'カスタムの場合は、選択項目の表示設定、表示名も復元する
                            If LibCommon.Tool.Character.IsMatchRegexPattern(item.Name, "^Custom[0-9]+") Then
                                Me(i).Visible = item.Visible
                                Me(i).DispName = item.DispName
                            End If

                            Exit For
                        End If
                    Next

                End While
            Finally
                ' Consumes the closing element even when reading an item fails, so the reader
                ' moves past the collection's element.
                reader.ReadEndElement()
            End Try

        End Sub

        Public Sub WriteXml(ByVal writer As System.Xml.XmlWriter) Implements System.Xml.Serialization.IXmlSerializable.WriteXml
            Dim ns = New Xml.Serialization.XmlSerializerNamespaces
            ' Mapping the empty prefix to the empty namespace stops the serializer from adding xsi
            ' and xsd declarations to each item element.
            ns.Add("", "")
            Dim s As New Xml.Serialization.XmlSerializer(GetType(RelationItem))

            For Each item As RelationItem In Me
                'カスタムフィールドの項目表示設定をデータに入れて保存する
                s.Serialize(writer, item, ns)
            Next
        End Sub
#End Region

    End Class

End Namespace
