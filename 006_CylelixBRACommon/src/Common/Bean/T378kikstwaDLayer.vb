' Holds an Integer Info_no key and three wrappers that each carry one T378_kikstwa. All properties
' just store and return their fields, and Info_no reads 0 until set.
Namespace Common.Bean
Public Class T378kikstwaDLayer_SelectT378kikstwaIn

    Private _Info_no As Integer
    Public Property Info_no() As Integer
        Get
            Return _Info_no
        End Get
        Set(value As Integer)
            _Info_no = value
        End Set
    End Property
End Class
''' <summary>
''' Returns the assigned T378_kikstwa unchanged.
''' </summary>
Public Class T378kikstwaDLayer_SelectT378kikstwaOut
    Private _T378_kikstwa As T378_kikstwa
    Public Property T378_kikstwa() As T378_kikstwa
        Get
            Return _T378_kikstwa
        End Get
        Set(value As T378_kikstwa)
            _T378_kikstwa = value
        End Set
    End Property
End Class
Public Class T378kikstwaDLayer_UpdateT378kikstwaIn
    Private _T378_kikstwa As T378_kikstwa
    Public Property T378_kikstwa() As T378_kikstwa
        Get
            Return _T378_kikstwa
        End Get
        Set(value As T378_kikstwa)
            _T378_kikstwa = value
        End Set
    End Property
End Class
''' <summary>
''' This class name uses the prefix T378_kikstwa, not T378kikstwa like its neighbors, so references
''' to it must use this exact spelling.
''' </summary>
Public Class T378_kikstwaDLayer_InsertT378_kikstwaIn
    Private _T378_kikstwa As T378_kikstwa
    Public Property T378_kikstwa() As T378_kikstwa
        Get
            Return _T378_kikstwa
        End Get
        Set(value As T378_kikstwa)
            _T378_kikstwa = value
        End Set
    End Property
End Class
End Namespace
