' Holds a shared lookup table that pairs full-width or ideographic symbols with their half-width
' counterparts, in an abstract converter that derived classes extend. Each table row puts the
' full-width character first and the half-width one second. The base overrides shown here do not
' read the table: they return fixed results.
Imports Cylelix.BRA.BRABox.Util.[String]

Namespace [String]
''' <summary>
''' Provides converting single symbols between full-width and half-width.
''' </summary>
<Serializable()>
Public MustInherit Class BRAStringSymbol
    Inherits BRAStringInvariableConverter

    ''' <summary>
    ''' Protected Friend limits construction to derived classes or code in the same assembly.
    ''' </summary>
    Protected Friend Sub New()
    End Sub

    ''' <summary>
    ''' Table of Symbol, (用）記号対応表
    ''' </summary>
    Friend Shared ReadOnly TBL_SYMBOL As Char()() =
    {
        New Char() {"　"c, " "c},
        New Char() {"！"c, "!"c},
        New Char() {ChrW(&H201D), """"c},
        New Char() {"＃"c, "#"c},
        New Char() {"＄"c, "$"c},
        New Char() {"％"c, "%"c},
        New Char() {"＆"c, "&"c},
        New Char() {"’"c, "'"c},
        New Char() {"（"c, "("c},
        New Char() {"）"c, ")"c},
        New Char() {"＊"c, "*"c},
        New Char() {"＋"c, "+"c},
        New Char() {"，"c, ","c},
        New Char() {"－"c, "-"c},
        New Char() {"．"c, "."c},
        New Char() {"／"c, "/"c},
        New Char() {"："c, ":"c},
        New Char() {"；"c, ";"c},
        New Char() {"＜"c, "<"c},
        New Char() {"＝"c, "="c},
        New Char() {"＞"c, ">"c},
        New Char() {"？"c, "?"c},
        New Char() {"＠"c, "@"c},
        New Char() {"［"c, "["c},
        New Char() {"￥"c, "\"c},
        New Char() {"］"c, "]"c},
        New Char() {"＾"c, "^"c},
        New Char() {"＿"c, "_"c},
        New Char() {"‘"c, "`"c},
        New Char() {"｛"c, "{"c},
        New Char() {"｜"c, "|"c},
        New Char() {"｝"c, "}"c},
        New Char() {"～"c, "~"c},
        New Char() {"。"c, "｡"c},
        New Char() {"「"c, "｢"c},
        New Char() {"」"c, "｣"c},
        New Char() {"、"c, "､"c}
    }

    ''' <summary>
    ''' Holds the ASCII double quote, the same character as the half-width entry paired with U+201D.
    ''' </summary>
    Private TEST As Char = """"c

    ''' <summary>
    ''' Ignores inputChar and returns vbNullChar for every character, including ones listed in
    ''' TBL_SYMBOL.
    ''' </summary>
    Public Overrides Function getAfterStr(inputChar As Char) As Char
        Return vbNullChar 'Not found, Out of range
    End Function

    ''' <summary>
    ''' Returns False for every character, so no input counts as matched at this level.
    ''' </summary>
    Public Overrides Function check(inputChar As Char) As Boolean
        Return False
    End Function

End Class
End Namespace
