''' <summary>
''' BRAの業種リスト
''' </summary>
Public Enum GyoshuType As Byte
    ''' <summary>
    ''' 小売・卸売業
    ''' </summary>
    小売_卸売業 = 1

    ''' <summary>
    ''' サービス
    ''' </summary>
    サービス = 2

    ''' <summary>
    ''' 製造業
    ''' </summary>
    製造業 = 3

    ''' <summary>
    ''' 建設業
    ''' </summary>
    建設業 = 4

    ''' <summary>
    ''' 飲食業
    ''' </summary>
    飲食業 = 5

    ''' <summary>
    ''' 理容・美容業
    ''' </summary>
    理容_美容業 = 6

    ''' <summary>
    ''' 運送業
    ''' </summary>
    運送業 = 7

    ''' <summary>
    ''' 不動産賃貸業
    ''' </summary>
    不動産賃貸業 = 8

    ''' <summary>
    ''' 農業
    ''' </summary>
    農業 = 9

    ''' <summary>
    ''' その他(資料出力なし)
    ''' </summary>
    Other = 10

End Enum
