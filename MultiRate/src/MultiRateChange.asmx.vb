' Exposes one SOAP web method that turns an integer yen amount into two ready-to-display
' sentences, dividing by a fixed 120 for dollars and 130 for euros, and returns both together in a
' RateData structure.
Imports System.Web.Services

''' <summary>
''' Both fields hold formatted sentences, not numeric amounts.
''' </summary>
Public Structure RateData
    Public dollar As String
    Public euro As String
End Structure

<WebService(Namespace:="http://tempuri.org/")> _
Public Class MultiRateChange
    Inherits System.Web.Services.WebService

#Region " Web サービス デザイナで生成されたコード "

    Public Sub New()
        MyBase.New()

        'この呼び出しは、Web サービス デザイナで必要です。
        InitializeComponent()

    End Sub

    'Web サービス デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは、Web サービス デザイナで必要です。
    'Web サービス デザイナを使用して、必要に応じて変更します。
    'コード エディタを使用して、内容を変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

    <WebMethod(Description:="入力された￥をドルとユーロに変換します")> Public Function MultiChange(ByVal yen As Integer) As RateData
        Dim rate As RateData
        ' In Visual Basic, / on integers gives a Double, so 1000 becomes 8.333... and is formatted
        ' to 8.33.
        rate.dollar = "￥" & yen & "は" & Format(yen / 120, "#####.##") & "ドル"
        rate.euro = "￥" & yen & "は" & Format(yen / 130, "#####.##") & "ユーロ"

        Return rate

    End Function

End Class
