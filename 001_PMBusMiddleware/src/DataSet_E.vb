Imports System.Data

''' <summary>
''' Typed DataSet holding the adapter's error codes (table ErrorCode, keyed by EID).
''' </summary>
Public Class DataSet_E
    Inherits DataSet

    ''' <summary>
    ''' The one ErrorCode table, created and registered in the constructor; the ErrorCode property
    ''' hands out this same instance.
    ''' </summary>
    Private tableErrorCode As ErrorCodeDataTable

    Public Sub New()
        MyBase.New()
        Me.DataSetName = "DataSet_E"
        tableErrorCode = New ErrorCodeDataTable()
        Me.Tables.Add(tableErrorCode)
    End Sub

    Public ReadOnly Property ErrorCode() As ErrorCodeDataTable
        Get
            Return tableErrorCode
        End Get
    End Property

    Public Class ErrorCodeDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("ErrorCode")
            Dim columnEID As DataColumn = Me.Columns.Add("EID", GetType(String))
            Me.Columns.Add("EDesc", GetType(String))
            ' EID is the key, so each code appears once and FindByEID can look it up.
            Me.PrimaryKey = New DataColumn() {columnEID}
        End Sub

        Public Function NewErrorCodeRow() As ErrorCodeRow
            ' NewRow builds its row through NewRowFromBuilder, so the object is an ErrorCodeRow
            ' and this cast succeeds.
            Return CType(Me.NewRow(), ErrorCodeRow)
        End Function

        Public Sub AddErrorCodeRow(ByVal row As ErrorCodeRow)
            ' Because EID is the primary key, adding a second row with an EID already present
            ' raises a ConstraintException.
            Me.Rows.Add(row)
        End Sub

        ''' <summary>
        ''' The row with this EID, or Nothing when there is none.
        ''' </summary>
        Public Function FindByEID(ByVal EID As String) As ErrorCodeRow
            ' Rows.Find searches the primary key column, and CType passes its Nothing through when
            ' no row matches.
            Return CType(Me.Rows.Find(EID), ErrorCodeRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            ' Makes every row of this table an ErrorCodeRow, which the casts in NewErrorCodeRow
            ' and FindByEID depend on.
            Return New ErrorCodeRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Type
            Return GetType(ErrorCodeRow)
        End Function
    End Class

    Public Class ErrorCodeRow
        Inherits DataRow

        Friend Sub New(ByVal rb As DataRowBuilder)
            MyBase.New(rb)
        End Sub

        Public Property EID() As String
            Get
                Return CStr(Me("EID"))
            End Get
            Set(ByVal value As String)
                Me("EID") = value
            End Set
        End Property

        Public Property EDesc() As String
            Get
                ' CStr cannot convert DBNull, so reading EDesc on a row where it was never set
                ' throws InvalidCastException.
                Return CStr(Me("EDesc"))
            End Get
            Set(ByVal value As String)
                Me("EDesc") = value
            End Set
        End Property
    End Class

End Class
