Option Strict On
Option Explicit On

Imports System.Text

''' <summary>
''' Holds one register row; the properties only store and return their fields, with no checks, so
''' Nothing and empty strings pass through.
''' </summary>
Public Class Aluno

    ''' <summary>
    ''' Starts at 0 until Id is assigned, since Integer fields default to zero.
    ''' </summary>
    Private m_Id As Integer

    ''' <summary>
    ''' The three String fields start as Nothing until their properties are set.
    ''' </summary>
    Private m_Nome As String

    Private m_Email As String

    Private m_Cidade As String

    Public Property Id() As Integer
        Get
            Return m_Id
        End Get
        Set(value As Integer)
            m_Id = value
        End Set
    End Property

    Public Property Nome() As String
        Get
            Return m_Nome
        End Get
        Set(value As String)
            m_Nome = value
        End Set
    End Property

    Public Property Email() As String
        Get
            Return m_Email
        End Get
        Set(value As String)
            m_Email = value
        End Set
    End Property

    Public Property Cidade() As String
        Get
            Return m_Cidade
        End Get
        Set(value As String)
            m_Cidade = value
        End Set
    End Property

    ''' <summary>
    ''' Builds the text from Nome and Email only, leaving Id and Cidade out; a Nothing value appends
    ''' no characters, so Nome "X" with Email unset gives "Nome = X, Email = ".
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim ret As StringBuilder
        ret = New StringBuilder()
        ' Append returns the same builder, which lets the label and value calls chain.
        ret.Append("Nome = ").Append(Me.Nome)
        ret.Append(", Email = ").Append(Me.Email)

        Return ret.ToString()
    End Function
End Class
