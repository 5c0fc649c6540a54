' T117 の DLayer 入出力 Bean
Namespace Common
    ''' <summary>
    ''' [T117]DLayer「InsertT117gnkssnsysskj」向けinパラメータクラス
    ''' </summary>
    Public Class T117gnkssnsysskjDLayer_InsertT117gnkssnsysskjIn
        Public Property T117_gnkssnsysskj As T117_gnkssnsysskj
    End Class

    ''' <summary>
    ''' [T117]DLayer「SelectT117gnkssnsysskj01List」向けoutパラメータクラス
    ''' </summary>
    Public Class T117gnkssnsysskjDLayer_SelectT117gnkssnsysskj01ListOut
        Public Property T117_gnkssnsysskjlist As List(Of T117_gnkssnsysskj)
    End Class
End Namespace
