Namespace CustomControl
    ''' <summary>
    ''' 項目ごとに値(SubItems: 項目の位置 → 値)を持つコンボボックス
    ''' </summary>
    Public Class CustomComboBox
        Inherits ComboBox

        ''' <summary>受け付ける文字</summary>
        Public Enum DataType
            All
            [Integer]
        End Enum

        ''' <summary>
        ''' Values behind SubItems, keyed by item position. They are not kept in step with Items
        ''' when items are added or removed; only Clear resets both together.
        ''' </summary>
        Private subItemsValue As New Dictionary(Of Integer, Object)

        Public Property AllowSpace As DataType = DataType.All
        Public Property BorderColor As Color = SystemColors.WindowFrame

        ''' <summary>項目の位置ごとの値</summary>
        Public Property SubItems As Dictionary(Of Integer, Object)
            Get
                Return subItemsValue
            End Get
            Set(ByVal value As Dictionary(Of Integer, Object))
                ' Assigning Nothing stores a new empty dictionary. This way the getter never
                ' returns Nothing, and Clear can empty subItemsValue without a check.
                subItemsValue = If(value, New Dictionary(Of Integer, Object))
            End Set
        End Property

        ''' <summary>項目と値をすべて消す</summary>
        Public Sub Clear()
            Items.Clear()
            subItemsValue.Clear()
        End Sub

    End Class
End Namespace
