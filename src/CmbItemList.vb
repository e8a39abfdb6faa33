''' <summary>
''' コンボボックスの項目（表示文字列と値）
''' </summary>
Public Class CmbItemList
    Private pStrText As String                  ' 表示文字列
    Private pIntItemData As Integer             ' 値

    Public Sub New(ByVal strText As String, ByVal intItemData As Integer)
        pStrText = strText
        pIntItemData = intItemData
    End Sub

    ' 値
    Public ReadOnly Property ItemData() As Integer
        Get
            Return pIntItemData
        End Get
    End Property

    ' 表示文字列（コンボボックスの表示に使われる）
    Public Overrides Function ToString() As String
        ' The ComboBox shows each item through ToString, so the text appears in the list while
        ' ItemData carries the value, such as 40 for the gain entry 小.
        Return pStrText
    End Function
End Class
