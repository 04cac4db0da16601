Imports LibCommon.Constant

Namespace HagakiDesign
''' <summary>
''' The chosen postcard kind and direction. The setters keep the shared instances, so a layout
''' read back from XML still compares with Is.
''' </summary>
<Serializable()> _
Public Class LayoutItem
    Private _HagakiKbn As HagakiKbnType
    Public Property HagakiKbn As HagakiKbnType
        Get
            Return _HagakiKbn
        End Get
        Set(value As HagakiKbnType)
            _HagakiKbn = If(value Is Nothing, Nothing, HagakiKbnType.Items.GetItem(value.Cd))
        End Set
    End Property

    Private _DirectionKbn As DirectionType
    Public Property DirectionKbn As DirectionType
        Get
            Return _DirectionKbn
        End Get
        Set(value As DirectionType)
            _DirectionKbn = If(value Is Nothing, Nothing, DirectionType.Items.GetItem(value.Cd))
        End Set
    End Property
End Class
End Namespace
