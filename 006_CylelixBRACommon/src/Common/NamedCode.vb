Option Strict On
Option Explicit On

Namespace Common

''' <summary>
''' ある値と、それに対応する名前の組合せを表します。
''' </summary>
''' <typeparam name="T">値の型</typeparam>
''' <remarks></remarks>
Public Class NamedCode(Of T)

  ''' <summary>
  ''' 値
  ''' </summary>
  Private ReadOnly _code As T

  ''' <summary>
  ''' 名前
  ''' </summary>
  Private ReadOnly _name As String


  Public Sub New(code As T, name As String)
    Me._code = code
    Me._name = name
  End Sub


  ''' <summary>
  ''' 値を取得します。
  ''' </summary>
  Public ReadOnly Property Code() As T
    Get
      Return _code
    End Get
  End Property

  ''' <summary>
  ''' 名前を取得します。
  ''' </summary>
  Public ReadOnly Property Name() As String
    Get
      Return _name
    End Get
  End Property

  ''' <summary>
  ''' インスタンスが同一であるか、または同じ型で値が等しい場合、true を返します。
  ''' </summary>
  ''' <param name="obj">比較対象</param>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides Function Equals(obj As Object) As Boolean

    ' The runtime types must match exactly, so a subclass instance never equals a base instance.
    ' The name is ignored.
    If obj Is Nothing OrElse Not Me.[GetType]().Equals(obj.[GetType]()) Then
      Return False
    End If

    Dim o As NamedCode(Of T) = CType(obj, NamedCode(Of T))
    Return Object.Equals(Me.Code, o.Code)

  End Function

  ''' <summary>
  ''' インスタンスのハッシュコードを返します。
  ''' </summary>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public Overrides Function GetHashCode() As Integer
    ' Only the type and the code feed the hash, which matches Equals ignoring the name.
    Return Me.[GetType]().GetHashCode() + (If(Code Is Nothing, 0, Code.GetHashCode()) \ 31)
  End Function


End Class

End Namespace
