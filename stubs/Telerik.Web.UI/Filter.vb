' Stand-in for the commercial UI control library, written from the page's calls:
' the filter control's expression group and the SQL provider that turns it into a
' DataView row filter such as ([PasswordStrength] = '2').
Namespace Telerik.Web.UI
    Public Enum RadFilterGroupOperation
        [And]
        [Or]
    End Enum

    Public MustInherit Class RadFilterExpression
        Friend MustOverride Function ToSql() As String
    End Class

    Public Class RadFilterGroupExpression
        Inherits RadFilterExpression
        Public Property GroupOperation As RadFilterGroupOperation
        Public ReadOnly Property Expressions As New List(Of RadFilterExpression)

        Public Sub AddExpression(expression As RadFilterExpression)
            Expressions.Add(expression)
        End Sub

        Friend Overrides Function ToSql() As String
            If Expressions.Count = 0 Then Return ""
            Return "(" & String.Join(If(GroupOperation = RadFilterGroupOperation.Or, " OR ", " AND "), Expressions.Select(Function(x) x.ToSql())) & ")"
        End Function
    End Class

    Public MustInherit Class RadFilterSingleValueExpression(Of T)
        Inherits RadFilterExpression
        Public Property FieldName As String
        Public Property Value As T

        Protected Function QuotedValue() As String
            Return "'" & Convert.ToString(Value, Globalization.CultureInfo.InvariantCulture).Replace("'", "''") & "'"
        End Function
    End Class

    Public Class RadFilterEqualToFilterExpression(Of T)
        Inherits RadFilterSingleValueExpression(Of T)
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Friend Overrides Function ToSql() As String
            Return "[" & FieldName.Replace("]", "\]") & "] = " & QuotedValue()
        End Function
    End Class

    Public Class RadFilterSqlQueryProvider
        Public Property Result As String = ""
        Public Sub ProcessGroup(group As RadFilterGroupExpression)
            Result = group.ToSql()
        End Sub
    End Class

    ' Holds the expressions only; it is never shown.
    Public Class RadFilter
        Inherits Control
        ''' <summary>
        ''' FilterContainerID is stored but never read, so this filter is never applied to another
        ''' control on its own, whereas the library uses it to name the control whose data the
        ''' filter acts on.
        ''' </summary>
        Public Property FilterContainerID As String
        Public ReadOnly Property RootGroup As New RadFilterGroupExpression
        Protected Overrides Sub Render(writer As HtmlTextWriter)
        End Sub
    End Class
End Namespace
