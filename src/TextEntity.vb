' Maps each row of the dbo.texts table to an entity whose Id column is the primary key, with text
' and account columns. Each property setter first compares the new value with the stored one. Only
' when they differ does it raise PropertyChanging before writing the field and PropertyChanged
' with the property's name after, so a change tracker sees the old value before it is replaced.
Imports System.ComponentModel
Imports System.Data.Linq.Mapping

<Table(Name:="dbo.texts")> _
Public NotInheritable Class TextEntity
    Implements INotifyPropertyChanging, INotifyPropertyChanged

    ''' <summary>
    ''' One shared instance with an empty name is reused for every changing notification, so
    ''' listeners learn that some property is about to change but not which one.
    ''' </summary>
    Private Shared emptyChangingEventArgs As PropertyChangingEventArgs = New PropertyChangingEventArgs(String.Empty)

    Private _Id As Integer

    Private _text As String

    Private _account As String

    Public Sub New()
        MyBase.New()
    End Sub

    <Column(Storage:="_Id", DbType:="Int NOT NULL", IsPrimaryKey:=True)> _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set(ByVal value As Integer)
            If ((Me._Id = value) = False) Then
                Me.RaisePropertyChanging()
                Me._Id = value
                Me.RaisePropertyChanged("Id")
            End If
        End Set
    End Property

    <Column(Storage:="_text", DbType:="NVarChar(145)")> _
    Public Property text() As String
        Get
            Return Me._text
        End Get
        Set(ByVal value As String)
            ' String.Equals treats two Nothing values as equal, so assigning Nothing over Nothing
            ' raises no events.
            If (String.Equals(Me._text, value) = False) Then
                Me.RaisePropertyChanging()
                Me._text = value
                Me.RaisePropertyChanged("text")
            End If
        End Set
    End Property

    <Column(Storage:="_account", DbType:="NChar(10)")> _
    Public Property account() As String
        Get
            Return Me._account
        End Get
        Set(ByVal value As String)
            If (String.Equals(Me._account, value) = False) Then
                Me.RaisePropertyChanging()
                Me._account = value
                Me.RaisePropertyChanged("account")
            End If
        End Set
    End Property

    Public Event PropertyChanging As PropertyChangingEventHandler Implements INotifyPropertyChanging.PropertyChanging

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanging()
        ' PropertyChangingEvent is the backing field Visual Basic creates for the event, and it
        ' stays Nothing until a handler is attached.
        If ((Me.PropertyChangingEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanging(Me, emptyChangingEventArgs)
        End If
    End Sub

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        If ((Me.PropertyChangedEvent Is Nothing) = False) Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
