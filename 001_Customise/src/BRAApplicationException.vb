Imports System

''' <summary>
''' Exception that carries a message ID string and an optional inner exception. It keeps the inner
''' exception in its own field rather than passing it to the base constructor, so the base
''' InnerException stays Nothing and callers read the wrapped exception through GetException.
''' </summary>
Public Class BRAApplicationException
    Inherits System.ApplicationException

    '-- メッセージID --------------------------------------------------------------------
    Private _messageId As String = ""

    '-- 例外 ----------------------------------------------------------------------------
    Private _exception As Exception = Nothing

    ''' <summary>
    ''' メッセージＩＤ
    ''' </summary>
    Public Property MessageID() As String
        Get
            Return _messageId
        End Get
        Set(ByVal Value As String)
            _messageId = Value
        End Set
    End Property

    Public Function GetException() As Exception
        Return (_exception)
    End Function

    ''' <summary>
    ''' Replaces the stored exception with ex; passing Nothing clears it.
    ''' </summary>
    Public Sub SeException(ByVal ex As Exception)
        _exception = ex
    End Sub

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub New(ByVal msgID As String, Optional ByVal ex As Exception = Nothing)
        MyBase.New()

        ' Customise uses this ID both as the key into its message map and, padded to three digits,
        ' as the code shown to the user.
        _messageId = msgID

        Me._exception = ex

    End Sub
End Class
