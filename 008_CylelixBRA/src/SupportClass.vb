''' <summary>
''' Holds the set helpers used by MessageIDList.
''' </summary>
Friend Class SupportClass
#Region "ARRAYLISTSUPPORT"
	''' <summary>
	''' This interface should be implemented for classes that want
	''' to behave like the Java Set interface
	''' </summary>
	Friend Interface SetSupport
		Inherits IList
        ''' <summary>
        ''' Returns True only when the object was not already present.
        ''' </summary>
        Function Add(ByVal obj As Object) As Boolean
        Function AddAll(ByVal c As ICollection) As Boolean
    End Interface
	
	''' <summary>
	''' This class is a collection that only stores a single instance of each object
	''' </summary>
	<Serializable()>    _
	Friend Class HashSetSupport
		Inherits ArrayList
		Implements SetSupport
		''' <summary>
		''' Default constructor
		''' </summary>
        Public Sub New()
        End Sub
		
		''' <summary>
		''' Constructor that allows the passing of a collection to convert to a set
		''' </summary>
        Public Sub New(ByVal c As ICollection)
            ' Duplicates in c are dropped, keeping the first of equal items in c's order.
            AddAll(c)
        End Sub
		
		''' <summary>
		''' Constructor that allows the specification of an initial capacity for this set
		''' </summary>
		''' <param name="capacity">specifies initial capacity for this collection
		''' </param>
        Public Sub New(ByVal capacity As Integer)
            MyBase.New(capacity)
        End Sub
		
		''' <summary>
		''' Method that allows addition of an object to the collection
		''' </summary>
		''' <param name="obj">object to add to this collection
		''' </param>
		''' <returns>
		''' Boolean indicating if object was successful being added or not
		''' </returns>
        Public Overridable Shadows Function Add(ByVal obj As Object) As Boolean Implements SetSupport.Add
            ' Contains scans the list with Equals, so Add is linear and AddAll of n items is
            ' quadratic. Add is Shadows, not Overrides, so adding through an ArrayList or IList
            ' reference skips this check.
            Dim temp_bool As Boolean = Contains(obj)
            If Not temp_bool Then
                MyBase.Add(obj)
            End If
            Return Not temp_bool
        End Function
		
		''' <summary>
		''' Method that allows addition of a collection to this collection
		''' </summary>
		''' <param name="c">collection to add
		''' </param>
		''' <returns>Boolean depending if successful in adding collection to this
		''' collection
		''' </returns>
        Public Shadows Function AddAll(ByVal c As ICollection) As Boolean Implements SetSupport.AddAll
            ' c is copied first so that adding while enumerating cannot break the enumeration,
            ' even when c is this set.
            Dim tmpEnumerator As IEnumerator = (New ArrayList(c)).GetEnumerator()
            Dim tempBoolean As Boolean = False
            While tmpEnumerator.MoveNext()
                If Add(tmpEnumerator.Current) Then tempBoolean = True
            End While
            Return tempBoolean
        End Function

        ''' <summary>
        ''' Shallow copy; the elements are not cloned.
        ''' </summary>
        Public Overrides Function Clone() As Object
            Return MemberwiseClone()
        End Function
    End Class
#End Region
End Class
