''' <summary>
''' Typed DataSet with a single table, bdg_Accnt, built in code and registered in Tables by the
''' outer constructor, so filling or updating the DataSet reaches it by that name. Rows come out as
''' bdg_AccntRow through the NewRowFromBuilder override; only name, number and owner have typed
''' properties, and the other columns are read by column name.
''' </summary>
Public Class AccountDataSet
    Inherits DataSet

    Private m_bdg_Accnt As New bdg_AccntDataTable

    Public Sub New()
        MyBase.New()
        Tables.Add(m_bdg_Accnt)
    End Sub

    Public ReadOnly Property bdg_Accnt() As bdg_AccntDataTable
        Get
            Return m_bdg_Accnt
        End Get
    End Property

    Public Class bdg_AccntDataTable
        Inherits DataTable

        Public Sub New()
            MyBase.New("bdg_Accnt")
            ' Act_Id is the database's counter key: a new row needs no id of its own.
            Columns.Add("Act_Id", GetType(Integer)).AutoIncrement = True
            Columns.Add("Act_Name", GetType(String))
            Columns.Add("Act_Num", GetType(String))
            Columns.Add("Act_Owner", GetType(String))
            ' Act_Value and Bnk_Id have no typed property on bdg_AccntRow, so read them as
            ' row("Act_Value") and row("Bnk_Id").
            Columns.Add("Act_Value", GetType(Integer))
            Columns.Add("Bnk_Id", GetType(Integer))
        End Sub

        Public Function Newbdg_AccntRow() As bdg_AccntRow
            Return CType(NewRow(), bdg_AccntRow)
        End Function

        ''' <summary>
        ''' DataTable.NewRow and Fill build their rows through this hook, so each row is a
        ''' bdg_AccntRow, which the cast in Newbdg_AccntRow relies on.
        ''' </summary>
        Protected Overrides Function NewRowFromBuilder(ByVal builder As DataRowBuilder) As DataRow
            Return New bdg_AccntRow(builder)
        End Function
    End Class

    Public Class bdg_AccntRow
        Inherits DataRow

        Friend Sub New(ByVal builder As DataRowBuilder)
            MyBase.New(builder)
        End Sub

        Public Property Act_Name() As String
            Get
                ' A DBNull field throws InvalidCastException here instead of giving Nothing.
                Return CType(Me("Act_Name"), String)
            End Get
            Set(ByVal Value As String)
                Me("Act_Name") = Value
            End Set
        End Property

        Public Property Act_Num() As String
            Get
                Return CType(Me("Act_Num"), String)
            End Get
            Set(ByVal Value As String)
                Me("Act_Num") = Value
            End Set
        End Property

        Public Property Act_Owner() As String
            Get
                Return CType(Me("Act_Owner"), String)
            End Get
            Set(ByVal Value As String)
                Me("Act_Owner") = Value
            End Set
        End Property
    End Class
End Class
