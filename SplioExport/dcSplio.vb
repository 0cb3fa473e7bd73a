''' <summary>
''' LINQ to SQL context of the host's database: the tables the module reads.
''' </summary>
Partial Public Class dcSplioDataContext
    Inherits DataContext

    Private Shared ReadOnly mappingSource As MappingSource = New AttributeMappingSource()

    Public Sub New(ByVal connection As String)
        MyBase.New(connection, mappingSource)
    End Sub

    Public ReadOnly Property Critere() As Table(Of Critere)
        Get
            Return Me.GetTable(Of Critere)()
        End Get
    End Property

    Public ReadOnly Property FournMag() As Table(Of FournMag)
        Get
            Return Me.GetTable(Of FournMag)()
        End Get
    End Property
End Class

''' <summary>A product criterion.</summary>
<Table(Name:="Critere")>
Partial Public Class Critere
    <Column(IsPrimaryKey:=True)>
    Public Property id As Integer
    <Column>
    Public Property nom As String
End Class

''' <summary>A supplier or store (the dialog lists those of type 2).</summary>
<Table(Name:="FournMag")>
Partial Public Class FournMag
    <Column(IsPrimaryKey:=True)>
    Public Property id As Integer
    <Column>
    Public Property raison_sociale As String
    <Column>
    Public Property [type] As Integer
End Class
