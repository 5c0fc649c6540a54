' Pairs of property-only classes carry arguments into, and results out of, named data-layer
' statements for the T002, T003, T004, T005, T006 and T008 row types. Each In class holds either
' the filter values one statement needs or a single row to insert or update. Each Out class holds
' what a statement returns: a List of rows, one row, or, in one case, an Integer. The classes have
' no logic or constructors, so a caller creates one with New, sets its properties and passes it
' on. Some statements have only an In class and some only an Out class, so each half is matched by
' name.
Imports System.Data.Linq
Namespace Common.Bean
#Region "T002knjkmkDLayerIn"
    ''' <summary>
    ''' SelectT002knjkmk23ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk23ListIn
        ''' <summary>
        ''' The two Byte values are not nullable, so leaving one unset sends 0 rather than an absent
        ''' value; a caller fills both along with the flag below.
        ''' </summary>
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        ''' <summary>
        ''' A Boolean that is False until set; the 23 to 28 In classes differ only in which flag
        ''' sits here, so the flag's name is the only thing that tells those six classes apart.
        ''' </summary>
        Public Property Fdsnchnti_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk24ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk24ListIn
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        Public Property Nogy_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk25ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk25ListIn
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        Public Property Othe_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk26ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk26ListIn
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        Public Property Fdsnchntikng_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk27ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk27ListIn
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        Public Property Nogykng_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk28ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk28ListIn
        Public Property Hj_kbn1 As Byte
        Public Property Hj_kbn2 As Byte
        Public Property Szgenkaksn_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk29ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk29ListIn
        ''' <summary>
        ''' Four String codes with no type link between them; any code the caller leaves out arrives
        ''' as Nothing, and the same four names reappear in the single-row lookup In class further
        ''' down.
        ''' </summary>
        Public Property Kmk_main_cd As String
        Public Property Kmk_sub_cd As String
        Public Property Kmk_cd As String
        Public Property Hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' SelectT002knjkmk30ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk30ListIn
        ''' <summary>
        ''' Carries only the flag, without the Byte pair that the 26 class has beside the same flag;
        ''' the 31 and 32 classes follow this one-flag shape with the 27 and 28 flags.
        ''' </summary>
        Public Property Fdsnchntikng_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk31ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk31ListIn
        Public Property Nogykng_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk32ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk32ListIn
        Public Property Szgenkaksn_flg As Boolean
    End Class
    ''' <summary>
    ''' SelectT002knjkmk33ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk33ListIn
        ''' <summary>
        ''' Four numbered properties rather than a list, so at most four main codes can be passed,
        ''' and any left unset arrive as Nothing.
        ''' </summary>
        Public Property Kmk_main_cd1 As String
        Public Property Kmk_main_cd2 As String
        Public Property Kmk_main_cd3 As String
        Public Property Kmk_main_cd4 As String
    End Class
    ''' <summary>
    ''' SelectT002knjkmk38ListStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk38ListIn
        ''' <summary>
        ''' Takes two of the four codes used by the 29 class and the single-row lookup, leaving out
        ''' the main and sub codes.
        ''' </summary>
        Public Property Kmk_cd As String
        Public Property Hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' SelectT002knjkmkStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmkIn
        ''' <summary>
        ''' Same four String properties as the 29 List class, but this one pairs with an Out class
        ''' holding one row rather than a List.
        ''' </summary>
        Public Property Kmk_main_cd As String
        Public Property Kmk_sub_cd As String
        Public Property Kmk_cd As String
        Public Property Hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' UpdateT002knjkmkStatementのIn
    ''' </summary>
    Public Class T002knjkmkDLayer_UpdateT002knjkmkIn
        ''' <summary>
        ''' Wraps a whole row object instead of separate key fields, unlike the Select In classes
        ''' above.
        ''' </summary>
        Public Property T002_knjkmk As T002_knjkmk
    End Class
#End Region

#Region "T002knjkmkDLayerOut"
    ''' <summary>
    ''' SelectT002knjkmk23ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk23ListOut
        ''' <summary>
        ''' The 23 to 38 Out classes share this single List property and differ only by name; the
        ''' List is Nothing until the data layer assigns it, so a reader should tell Nothing apart
        ''' from an empty list.
        ''' </summary>
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk24ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk24ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk25ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk25ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk26ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk26ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk27ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk27ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk28ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk28ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk29ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk29ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk30ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk30ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk31ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk31ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk32ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk32ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk33ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk33ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk34ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk34ListOut
        ''' <summary>
        ''' No In class in this file is named for the 34 to 37 statements, so these four Out classes
        ''' stand without a partner.
        ''' </summary>
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk35ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk35ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk36ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk36ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk37ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk37ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmk38ListStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmk38ListOut
        Public Property T002_knjkmklist As List(Of T002_knjkmk)
    End Class
    ''' <summary>
    ''' SelectT002knjkmkStatementのOut
    ''' </summary>
    Public Class T002knjkmkDLayer_SelectT002knjkmkOut
        ''' <summary>
        ''' Holds a single row for the four-code lookup rather than a List.
        ''' </summary>
        Public Property T002_knjkmk As T002_knjkmk
    End Class
#End Region

#Region "T003keniDLayerIn"
    ''' <summary>
    ''' DeleteT003swkjr01StatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_DeleteT003swkjr01In
        ''' <summary>
        ''' Takes only the Krkt and Kskt codes; the 02 delete below adds a matching Hj code for each
        ''' side, so 01 has the shorter key.
        ''' </summary>
        Public Property Krkt_kmk_cd As String
        Public Property Kskt_kmk_cd As String
    End Class
    ''' <summary>
    ''' DeleteT003swkjr02StatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_DeleteT003swkjr02In
        Public Property Krkt_kmk_cd As String
        Public Property Krkt_hj_kmk_cd As String
        Public Property Kskt_kmk_cd As String
        Public Property Kskt_hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' DeleteT003swkjr03StatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_DeleteT003swkjr03In
        ''' <summary>
        ''' Takes a single Byte, so leaving it unset passes 0.
        ''' </summary>
        Public Property Swk_kbn As Byte
    End Class
    ''' <summary>
    ''' InsertT003swkjrStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_InsertT003swkjrIn
        ''' <summary>
        ''' The Insert and Update In classes for T003 each carry one whole row instead of key
        ''' fields.
        ''' </summary>
        Public Property T003_swkjr As T003_swkjr
    End Class
    ''' <summary>
    ''' SelectT003swkjr02ListStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr02ListIn
        ''' <summary>
        ''' The 02 and 03 Select In classes have identical Byte pairs, so only their names decide
        ''' which statement runs.
        ''' </summary>
        Public Property Swk_kbn As Byte
        Public Property Fkg_kbn As Byte
    End Class
    ''' <summary>
    ''' SelectT003swkjr03ListStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr03ListIn
        Public Property Swk_kbn As Byte
        Public Property Fkg_kbn As Byte
    End Class
    ''' <summary>
    ''' SelectT003swkjr04ListStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr04ListIn
        Public Property Swk_kbn As Byte
    End Class
    ''' <summary>
    ''' SelectT003swkjr05ListStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr05ListIn
        ''' <summary>
        ''' A single String, which is Nothing when not set.
        ''' </summary>
        Public Property Kwd_mei As String
    End Class
    ''' <summary>
    ''' SelectT003swkjr06ListStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr06ListIn
        ''' <summary>
        ''' Integer and Byte are value types, so an unset number arrives as 0, not as a missing
        ''' value.
        ''' </summary>
        Public Property Swkjr_no As Integer
        Public Property Swk_kbn As Byte
    End Class
    ''' <summary>
    ''' SelectT003swkjrStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjrIn
        ''' <summary>
        ''' Adds a sub number to the 06 fields, and pairs with the Out class that holds one row
        ''' rather than a List.
        ''' </summary>
        Public Property Swkjr_no As Integer
        Public Property Swkjr_sub_no As Integer
        Public Property Swk_kbn As Byte
    End Class
    ''' <summary>
    ''' UpdateT003swkjrStatementのIn
    ''' </summary>
    Public Class T003swkjrDLayer_UpdateT003swkjrIn
        Public Property T003_swkjr As T003_swkjr
    End Class
#End Region

#Region "T003keniDLayerOut"
    ''' <summary>
    ''' SelectT003swkjr01ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr01ListOut
        ''' <summary>
        ''' No In class named for the 01 List statement appears here, unlike the 02 to 06 List Outs,
        ''' which each have one.
        ''' </summary>
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjr02ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr02ListOut
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjr03ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr03ListOut
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjr04ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr04ListOut
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjr05ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr05ListOut
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjr06ListStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjr06ListOut
        Public Property T003_swkjrlist As List(Of T003_swkjr)
    End Class
    ''' <summary>
    ''' SelectT003swkjrStatementのOut
    ''' </summary>
    Public Class T003swkjrDLayer_SelectT003swkjrOut
        ''' <summary>
        ''' Single-row result for the three-part key in the lookup In class above.
        ''' </summary>
        Public Property T003_swkjr As T003_swkjr
    End Class
#End Region

#Region "T004tkyjrDLayerIn"
    ''' <summary>
    ''' DeleteT004tkyjr01StatementのIn
    ''' </summary>
    Public Class T004tkyjrDLayer_DeleteT004tkyjr01In
        ''' <summary>
        ''' Same pair of code fields as the T003 01 delete; the T003 and T004 delete In classes have
        ''' identical shapes but stay separate types, so one cannot be passed where the other is
        ''' expected.
        ''' </summary>
        Public Property Krkt_kmk_cd As String
        Public Property Kskt_kmk_cd As String
    End Class
    ''' <summary>
    ''' DeleteT004tkyjr02StatementのIn
    ''' </summary>
    Public Class T004tkyjrDLayer_DeleteT004tkyjr02In
        Public Property Krkt_kmk_cd As String
        Public Property Krkt_hj_kmk_cd As String
        Public Property Kskt_kmk_cd As String
        Public Property Kskt_hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' InsertT004tkyjrStatementのIn
    ''' </summary>
    Public Class T004tkyjrDLayer_InsertT004tkyjrIn
        ''' <summary>
        ''' Wraps one T004 row; there is no T004 Update In class in this file.
        ''' </summary>
        Public Property T004_tkyjr As T004_tkyjr
    End Class
#End Region

#Region "T004tkyjrDLayerOut"
    ''' <summary>
    ''' SelectT004tkyjr01ListStatementのOut
    ''' </summary>
    Public Class T004tkyjrDLayer_SelectT004tkyjr01ListOut
        Public Property T004_tkyjrlist As List(Of T004_tkyjr)
    End Class
    ''' <summary>
    ''' SelectT004tkyjr01Statementのout
    ''' </summary>
    Public Class T004tkyjrDLayer_SelectT004tkyjr01Out
        ''' <summary>
        ''' Returns one Integer rather than rows; it reads 0 until assigned, so this class alone
        ''' cannot show whether 0 was read or never set.
        ''' </summary>
        Public Property Max_knr_no As Integer
    End Class
#End Region

#Region "T005mnnyrykDLayerIn"
    ''' <summary>
    ''' DeleteT005mnnyryk01StatementのIn
    ''' </summary>
    Public Class T005mnnyrykDLayer_DeleteT005mnnyryk01In
        ''' <summary>
        ''' Same two-code delete key as the T003 and T004 01 deletes, without the Hj variant.
        ''' </summary>
        Public Property Krkt_kmk_cd As String
        Public Property Kskt_kmk_cd As String
    End Class
    ''' <summary>
    ''' InsertT005mnnyrykStatementのIn
    ''' </summary>
    Public Class T005mnnyrykDLayer_InsertT005mnnyrykIn
        ''' <summary>
        ''' Wraps one T005 row for the insert; deletes for this type go through the two-code class
        ''' above.
        ''' </summary>
        Public Property T005_mnnyryk As T005_mnnyryk
    End Class
#End Region

#Region "T005mnnyrykDLayerOut"
    ''' <summary>
    ''' SelectT005mnnyryk01ListStatementのOut
    ''' </summary>
    Public Class T005mnnyrykDLayer_SelectT005mnnyryk01ListOut
        Public Property T005_mnnyryklist As List(Of T005_mnnyryk)
    End Class
#End Region

#Region "T006cdDLayerOut"
    ''' <summary>
    ''' SelectT006cd01ListStatementのOut
    ''' </summary>
    Public Class T006cdDLayer_SelectT006cd01ListOut
        ''' <summary>
        ''' Same property as the T006 List Out class further down; the two are separate types, so a
        ''' value of one cannot be assigned to a variable of the other without copying the List
        ''' across.
        ''' </summary>
        Public Property T006_cdlist As List(Of T006_cd)
    End Class
#End Region

#Region "T006cdDLayerIn"
    ''' <summary>
    ''' SelectT006cdのIn
    ''' </summary>
    Public Class T006cdDLayer_SelectT006cdListIn
        ''' <summary>
        ''' Takes one String, which is Nothing when unset.
        ''' </summary>
        Public Property Code_kbn As String
    End Class
#End Region

#Region "T006cdDLayerOut"
    ''' <summary>
    ''' SELECT-T006cdのOut
    ''' </summary>
    Public Class T006cdDLayer_SelectT006cdListOut
        Public Property T006_cdlist As List(Of T006_cd)
    End Class
#End Region

#Region "T008kjbnDLayerIn"
    ''' <summary>
    ''' DeleteT008kjbn01StatementのIn
    ''' </summary>
    Public Class T008kjbnDLayer_DeleteT008kjbn01In
        ''' <summary>
        ''' Delete 01 takes one code and Delete 02 takes two; the classes share no base type, so a
        ''' caller builds the one that matches the statement it calls.
        ''' </summary>
        Public Property Kmk_cd As String
    End Class
    ''' <summary>
    ''' DeleteT008kjbn02StatementのIn
    ''' </summary>
    Public Class T008kjbnDLayer_DeleteT008kjbn02In
        Public Property Kmk_cd As String
        Public Property Hj_kmk_cd As String
    End Class
    ''' <summary>
    ''' SelectT008kjbn01ListStatementのIn
    ''' </summary>
    Public Class T008kjbnDLayer_SelectT008kjbn01ListIn
        Public Property Kmk_cd As String
    End Class
    ''' <summary>
    ''' UpdateT008kjbnStatementのIn
    ''' </summary>
    Public Class T008kjbnDLayer_UpdateT008kjbnIn
        ''' <summary>
        ''' Wraps one T008 row for the update; there is no T008 Insert In class in this file.
        ''' </summary>
        Public Property T008_kjbn As T008_kjbn
    End Class
#End Region

#Region "T008kjbnDLayerOut"
    ''' <summary>
    ''' SelectT008kjbn01ListStatementのOut
    ''' </summary>
    Public Class T008kjbnDLayer_SelectT008kjbn01ListOut
        ''' <summary>
        ''' Result of the 01 List select, which takes its single code through the In class above.
        ''' </summary>
        Public Property T008_kjbnlist As List(Of T008_kjbn)
    End Class
#End Region


End Namespace
