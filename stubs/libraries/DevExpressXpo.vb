' Stand-in for DevExpress XPO (DevExpress.Xpo and DevExpress.Data.Filtering), which no package
' registry here serves. A small in-memory replacement with the members the project calls: a data
' layer keeps the objects that a session saves, GetObjectByKey finds them by their [Key] property,
' and an XPCollection holds the objects of one type that fit a criteria of the form
' "Name = 'value'".
Namespace DevExpress.Data.Filtering

    Public Class CriteriaOperator

        Private ReadOnly _propertyName As String
        Private ReadOnly _value As String

        Private Sub New(propertyName As String, value As String)
            _propertyName = propertyName
            _value = value
        End Sub

        ''' <summary>
        ''' Only Name = 'value' is understood ('' stands for a quote); other criteria throw
        ''' ArgumentException, whereas XPO's Parse reads its full criteria language.
        ''' </summary>
        Public Shared Function Parse(criteria As String) As CriteriaOperator
            Dim match = Text.RegularExpressions.Regex.Match(criteria, "^\s*(\w+)\s*=\s*'((?:[^']|'')*)'\s*$")
            If Not match.Success Then Throw New ArgumentException("Criteria not understood: " & criteria)
            Return New CriteriaOperator(match.Groups(1).Value, match.Groups(2).Value.Replace("''", "'"))
        End Function

        Friend Function Fit(candidate As Object) As Boolean
            Dim prop = candidate.GetType().GetProperty(_propertyName)
            If prop Is Nothing Then Throw New ArgumentException("No property " & _propertyName & " on " & candidate.GetType().Name)
            Dim value As Object = prop.GetValue(candidate)
            Return value IsNot Nothing AndAlso String.Equals(value.ToString(), _value, StringComparison.OrdinalIgnoreCase)
        End Function

    End Class

End Namespace

Namespace DevExpress.Xpo

    Public Interface IDataLayer
    End Interface

    Friend Class InMemoryDataLayer
        Implements IDataLayer
        Friend ReadOnly Objects As New List(Of Object)
    End Class

    Public Class XpoDefault
        Private Shared _dataLayer As IDataLayer = New InMemoryDataLayer

        Public Shared Property DataLayer As IDataLayer
            Get
                Return _dataLayer
            End Get
            Set(value As IDataLayer)
                _dataLayer = value
            End Set
        End Property
    End Class

    <AttributeUsage(AttributeTargets.Property)>
    Public Class KeyAttribute
        Inherits Attribute
    End Class

    Public Class Session

        Friend ReadOnly Store As InMemoryDataLayer

        Public Sub New(dataLayer As IDataLayer)
            ' Any IDataLayer other than the in-memory one makes DirectCast throw
            ' InvalidCastException; XPO sessions accept any data layer.
            Store = DirectCast(If(dataLayer, XpoDefault.DataLayer), InMemoryDataLayer)
        End Sub

        Public Sub Save(theObject As Object)
            ' Saving only adds the object once to the in-memory list; unlike XPO, nothing is
            ' written to a database.
            If Not Store.Objects.Contains(theObject) Then Store.Objects.Add(theObject)
        End Sub

        Public Function GetObjectByKey(Of T)(key As Object) As T
            Dim keyProperty = GetType(T).GetProperties().First(Function(p) p.IsDefined(GetType(KeyAttribute), True))
            Return Store.Objects.OfType(Of T)().FirstOrDefault(Function(candidate) Equals(keyProperty.GetValue(candidate), key))
        End Function

    End Class

    Public Class UnitOfWork
        Inherits Session

        Public Sub New()
            MyBase.New(XpoDefault.DataLayer)
        End Sub

        Public Sub New(dataLayer As IDataLayer)
            MyBase.New(dataLayer)
        End Sub

    End Class

    Public MustInherit Class XPBaseObject

        Public Sub New(session As Session)
            Me.Session = session
        End Sub

        Public ReadOnly Property Session As Session

    End Class

    Public Class XPCollection(Of T)
        Implements IEnumerable(Of T)

        Private ReadOnly _items As List(Of T)

        Public Sub New(session As Session, criteria As DevExpress.Data.Filtering.CriteriaOperator)
            _items = session.Store.Objects.OfType(Of T)().Where(Function(o) criteria Is Nothing OrElse criteria.Fit(o)).ToList()
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(index As Integer) As T
            Get
                Return _items(index)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return _items.GetEnumerator()
        End Function

        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return _items.GetEnumerator()
        End Function

    End Class

End Namespace
