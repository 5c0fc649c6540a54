' Defines read-only Boolean properties that each take an XElement and test one of its attributes:
' the ID attribute against a fixed code, the Level4 attribute for being blank, or the TagName
' attribute against a fixed tag name. They come in sets of three, one set for each ID and tag
' pair. The properties hold no state, so they can be evaluated in any order.
Namespace Player
Partial Public Module KS02TjRkModule

    '　抽出条件（項目ID）
    Private ReadOnly Property SHB013_CQK00020_ID(xNode As XElement) As Boolean
        Get
            ' Attribute returns Nothing when the node has no ID attribute, and reading Value on it
            ' then raises NullReferenceException; every property in this module reads its
            ' attribute the same way.
            Return (xNode.Attribute("ID").Value = "SHB013")
        End Get
    End Property

    '　抽出条件（レベル4）
    Private ReadOnly Property SHB013_CQK00020_Level4(xNode As XElement) As Boolean
        Get
            ' True when Level4 is empty or holds only whitespace, such as "  "; any visible
            ' character gives False.
            Return String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)
        End Get
    End Property

    '　抽出条件（項目Tag名称）
    Private ReadOnly Property SHB013_CQK00020_TagName(xNode As XElement) As Boolean
        Get
            Return (xNode.Attribute("TagName").Value = "CQK00020")
        End Get
    End Property

    '　抽出条件（項目ID）
    Private ReadOnly Property SHB013_CQK00030_ID(xNode As XElement) As Boolean
        Get
            ' Repeats the check in SHB013_CQK00020_ID; the two sets differ only in the tag name
            ' they compare.
            Return (xNode.Attribute("ID").Value = "SHB013")
        End Get
    End Property

    '　抽出条件（レベル4）
    Private ReadOnly Property SHB013_CQK00030_Level4(xNode As XElement) As Boolean
        Get
            Return String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)
        End Get
    End Property

    '　抽出条件（項目Tag名称）
    Private ReadOnly Property SHB013_CQK00030_TagName(xNode As XElement) As Boolean
        Get
            Return (xNode.Attribute("TagName").Value = "CQK00030")
        End Get
    End Property

    '　抽出条件（項目ID）
    Private ReadOnly Property SHB043_CSK00020_ID(xNode As XElement) As Boolean
        Get
            ' Uses a different ID code from the sets above; both SHB043 sets check Level4 the same
            ' way.
            Return (xNode.Attribute("ID").Value = "SHB043")
        End Get
    End Property

    '　抽出条件（レベル4）
    Private ReadOnly Property SHB043_CSK00020_Level4(xNode As XElement) As Boolean
        Get
            Return String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)
        End Get
    End Property

    '　抽出条件（項目Tag名称）
    Private ReadOnly Property SHB043_CSK00020_TagName(xNode As XElement) As Boolean
        Get
            Return (xNode.Attribute("TagName").Value = "CSK00020")
        End Get
    End Property

    '　抽出条件（項目ID）
    Private ReadOnly Property SHB043_CSK00030_ID(xNode As XElement) As Boolean
        Get
            Return (xNode.Attribute("ID").Value = "SHB043")
        End Get
    End Property

    '　抽出条件（レベル4）
    Private ReadOnly Property SHB043_CSK00030_Level4(xNode As XElement) As Boolean
        Get
            Return String.IsNullOrWhiteSpace(xNode.Attribute("Level4").Value)
        End Get
    End Property

    '　抽出条件（項目Tag名称）
    Private ReadOnly Property SHB043_CSK00030_TagName(xNode As XElement) As Boolean
        Get
            Return (xNode.Attribute("TagName").Value = "CSK00030")
        End Get
    End Property

End Module
End Namespace
