' Extends the framework's PrinterSettings with extra report print options: a separately held
' PrinterSettings instance, a report paper code, which parts to print, the first and last data
' index to print, and an offset margin. PrintStartIndex and PrintEndIndex carry XmlIgnore, so XML
' serialization leaves them out. PrintFileName is redeclared so that assigning a value the base
' rejects with ArgumentNullException does not raise an error.
Imports System.Drawing.Printing

Namespace Report
    ''' <summary>
    ''' プリンタ関連設定格納用クラス
    ''' </summary>
    ''' <remarks>ユーザー独自の設定だけではなく、保存にかかわる設定の保持を行う（テンプレートを選択できるようにしたことから方針変更）</remarks>
    <Serializable()> _
    Public Class CsPrinterSettings
        Inherits System.Drawing.Printing.PrinterSettings

        ''' <summary>
        ''' プリンタ選択設定クラス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property PrinterSettings() As System.Drawing.Printing.PrinterSettings
            Get
                Return _PrinterSettings
            End Get
            Set(ByVal value As System.Drawing.Printing.PrinterSettings)
                _PrinterSettings = value
            End Set
        End Property
        ''' <summary>
        ''' A second PrinterSettings object, held apart from the settings this instance inherits;
        ''' nothing here keeps the two in step.
        ''' </summary>
        Private _PrinterSettings As System.Drawing.Printing.PrinterSettings

        ''' <summary>
        ''' Both is 3, which equals Atena Or Naiyo (1 Or 2), and None is 0.
        ''' </summary>
        Public Enum PrintKindType
            None = 0
            Atena = 1
            Naiyo = 2
            Both = 3
        End Enum

        ''' <summary>
        ''' レポートでの用紙サイズ
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ReportPaperCd() As Integer
            Get
                Return _ReportPaperCd
            End Get
            Set(ByVal value As Integer)
                _ReportPaperCd = value
            End Set
        End Property
        Private _ReportPaperCd As Integer

        Public Property PrintKind() As PrintKindType
            Get
                Return _PrintKind
            End Get
            Set(ByVal value As PrintKindType)
                _PrintKind = value
            End Set
        End Property
        Private _PrintKind As PrintKindType

        ''' <summary>
        ''' 印刷開始データインデックス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrintStartIndex() As Integer
            Get
                Return _PrintStartIndex
            End Get
            Set(ByVal value As Integer)
                _PrintStartIndex = value
            End Set
        End Property
        Private _PrintStartIndex As Integer

        ''' <summary>
        ''' 印刷終了データインデックス
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        <System.Xml.Serialization.XmlIgnore()> _
        Public Property PrintEndIndex() As Integer
            Get
                Return _PrintEndIndex
            End Get
            Set(ByVal value As Integer)
                _PrintEndIndex = value
            End Set
        End Property
        Private _PrintEndIndex As Integer

        Public Property OffsetMargin() As Point
            Get
                Return _OffsetMargin
            End Get
            Set(ByVal value As Point)
                _OffsetMargin = value
            End Set
        End Property
        Private _OffsetMargin As Point

        ''' <summary>
        ''' PrinterSettingsの閲覧用プロパティをオーバーライドし書き込み設定を拡大
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Overloads Property PrintFileName() As String
            Get
                ' Overloads hides the base property by name rather than overriding it, so code
                ' holding this object as a PrinterSettings reaches the base property directly and
                ' skips the setter below.
                Return MyBase.PrintFileName
            End Get
            Set(ByVal value As String)
                ' An ArgumentNullException from the base setter is caught and discarded, so the
                ' caller gets no error for a value the base rejects, such as Nothing.
                Try
                    MyBase.PrintFileName = value
                Catch ex As ArgumentNullException
                    'PrintFileNameに対する書き込み時にnullでエラーになる事への対策・対処
                End Try
            End Set
        End Property
    End Class
End Namespace
