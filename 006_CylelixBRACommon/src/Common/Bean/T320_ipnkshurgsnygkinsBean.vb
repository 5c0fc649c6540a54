' Provides the transport classes for T320_ipnkshurgsnygkins. Delete takes a year-and-owner-name
' input, list select takes the same pair, insert takes a single record, and select results come
' back as a List. The properties do no work beyond storing and returning their fields, so any
' rules on the year or name must be enforced by the code that fills or reads these objects.
Namespace Common.Bean

    ''' <summary>
    ''' T320i_pnkshurgsnygkinsテーブル DAO:DELETET320ipnkshurgsnygkins01のIN/OUT
    ''' </summary>
    Public Class T320ipnkshurgsnygkinsDlayer_DeleteT320ipnkshurgsnygkins01In

        ''' <summary>
        ''' An Int32 field defaults to 0 when the object is created, so a new delete input already
        ''' holds year 0 until set.
        ''' </summary>
        Private _Kaik_nen_date As Int32  '開催年度
        Public Property Kaik_nen_date() As Int32
            Get
                Return _Kaik_nen_date
            End Get
            Set(ByVal value As Int32)
                _Kaik_nen_date = value
            End Set
        End Property

        Private _Jgynusi_mei As String  '事業主名
        Public Property Jgynusi_mei() As String
            Get
                Return _Jgynusi_mei
            End Get
            Set(ByVal value As String)
                _Jgynusi_mei = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T320i_pnkshurgsnygkinsテーブル DAO:INSERTT320ipnkshurgsnygkinsのIN/OUT
    ''' </summary>
    Public Class T320ipnkshurgsnygkinsDlayer_InsertT320ipnkshurgsnygkinsIn

        ''' <summary>
        ''' Record to insert; held by reference and returned unchanged, Nothing included.
        ''' </summary>
        Private _T320_ipnkshurgsnygkins As T320_ipnkshurgsnygkins  'T320_ipnkshurgsnygkins
        Public Property T320_ipnkshurgsnygkins() As T320_ipnkshurgsnygkins
            Get
                Return _T320_ipnkshurgsnygkins
            End Get
            Set(ByVal value As T320_ipnkshurgsnygkins)
                _T320_ipnkshurgsnygkins = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T320i_pnkshurgsnygkinsテーブル DAO:SELECTT320ipnkshurgsnygkins01ListのIN/OUT
    ''' </summary>
    Public Class T320ipnkshurgsnygkinsDlayer_SelectT320ipnkshurgsnygkins01ListIn

        Private _Kaik_nen_date As Int32  '開催年度
        Public Property Kaik_nen_date() As Int32
            Get
                Return _Kaik_nen_date
            End Get
            Set(ByVal value As Int32)
                _Kaik_nen_date = value
            End Set
        End Property

        ''' <summary>
        ''' Owner name for the list select, kept exactly as assigned; with no trimming, trailing
        ''' spaces are part of the value.
        ''' </summary>
        Private _Jgynusi_mei As String  '事業主名
        Public Property Jgynusi_mei() As String
            Get
                Return _Jgynusi_mei
            End Get
            Set(ByVal value As String)
                _Jgynusi_mei = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' T320i_pnkshurgsnygkinsテーブル DAO:SELECTT320ipnkshurgsnygkins01ListのIN/OUT
    ''' </summary>
    Public Class T320ipnkshurgsnygkinsDlayer_SelectT320ipnkshurgsnygkins01ListOut

        ''' <summary>
        ''' Not initialised, so it reads Nothing rather than an empty list until a result is
        ''' assigned.
        ''' </summary>
        Private _T320_ipnkshurgsnygkinslist As List(Of T320_ipnkshurgsnygkins)  'セーフティぎんのう交付額計算過程
        Public Property T320_ipnkshurgsnygkinslist() As List(Of T320_ipnkshurgsnygkins)
            Get
                Return _T320_ipnkshurgsnygkinslist
            End Get
            Set(ByVal value As List(Of T320_ipnkshurgsnygkins))
                _T320_ipnkshurgsnygkinslist = value
            End Set
        End Property

    End Class


End Namespace
