Imports System.Web.Services
Imports System.ComponentModel

<WebService(Namespace:="http://tempuri.org/")> _
Public Class RateChange
    Inherits System.Web.Services.WebService

#Region " Web サービス デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは Web サービス デザイナで必要です。
        InitializeComponent()

    End Sub

    'Web サービス デザイナで必要です
    Private components As IContainer

    'この呼び出しは ASP.NET Web サービス デザイナで必要です
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        'CODEGEN: ASP.NET Web サービス デザイナには次のプロシージャの宣言が必要です
        'この手順は ASP.NET Web サービス デザイナを使って修正できます
        'コード エディタを使って修正しないでください。
        components = New System.ComponentModel.Container
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        'コード エディタを使ってこの関数に対するコードを実行しないでください ---
        'エンジニアリングの方法はデザイン ビューを使用します
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

#Region " Web サービスのサンプル コード... "

    <WebMethod(Description:="ドルを円に換算するメソッドです")> _
    Public Function a(ByVal dol As Integer) As String
        ' The currency symbol and grouping come from the server culture: 10 gives 1200, shown as
        ' ¥1,200 under Japanese culture.
        Return "$" & dol & "は" & Format(dol * 120L, "Currency")
    End Function

#End Region

End Class
