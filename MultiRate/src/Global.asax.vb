' Hooks the ASP.NET application and session lifecycle events, but every handler body is empty, so
' the class adds nothing beyond construction, where the designer routine sets up the components
' container.
Imports System.Web
Imports System.Web.SessionState

Public Class [Global]
    Inherits System.Web.HttpApplication

#Region " Component Designer で生成されたコード "

    ''' <summary>
    ''' Runs the designer initialization so the components field is set as soon as the application
    ''' object exists.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'この呼び出しは、Component Designer で必要です。
        InitializeComponent()

    End Sub

    'Component Designer で必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、Component Designer で必要です。
    ' Component Designer を使用して、必要に応じて変更します。
    ' コード エディタを使用して、内容を変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

#End Region

    ''' <summary>
    ''' ASP.NET binds these handlers by their names, so renaming one stops it from being called
    ''' without any error.
    ''' </summary>
    Sub Application_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' アプリケーションがスタートしたときに発生します。

    End Sub

    Sub Session_Start(ByVal sender As Object, ByVal e As EventArgs)
        ' セッションがスタートしたときに発生します。

    End Sub

    Sub Application_BeginRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' リクエストのたびに発生します。

    End Sub

    Sub Application_AuthenticateRequest(ByVal sender As Object, ByVal e As EventArgs)
        ' アプリケーションで使用するセキュリティを実行する際に発生します。

    End Sub

    Sub Application_Error(ByVal sender As Object, ByVal e As EventArgs)
        ' エラーが発生したときに発生します。

    End Sub

    Sub Session_End(ByVal sender As Object, ByVal e As EventArgs)
        ' セッションが終了したときに発生します。

    End Sub

    Sub Application_End(ByVal sender As Object, ByVal e As EventArgs)
        ' アプリケーションが終了したときに発生します。

    End Sub

End Class
