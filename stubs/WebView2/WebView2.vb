' Stand-in for the WebView2 control of the NuGet package Microsoft.Web.WebView2, whose browser
' runtime exists only on Windows. It renders no page: it shows the current address in an address
' box, where another absolute address can be typed and Enter pressed to go there. It holds only
' the members that taxiAppWeb calls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports Microsoft.Web.WebView2.Core

Namespace WinForms

    Public Class WebView2
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly addressBox As New TextBox With {.Dock = DockStyle.Top}
        Private sourceUri As Uri

        Public Property AllowExternalDrop As Boolean
        Public Property CreationProperties As Object
        Public Property DefaultBackgroundColor As Color
        Public Property ZoomFactor As Double
        ''' <summary>Nothing until EnsureCoreWebView2Async has run.</summary>
        Public ReadOnly Property CoreWebView2 As CoreWebView2

        Public Sub New()
            Controls.Add(addressBox)
            AddHandler addressBox.KeyDown, AddressOf AddressBox_KeyDown
            ' The real control passes on the keys pressed in its page.
            AddHandler addressBox.KeyUp, Sub(sender, e) OnKeyUp(e)
        End Sub

        ''' <summary>The current address; Nothing before the first navigation.</summary>
        Public ReadOnly Property Source As Uri
            Get
                Return sourceUri
            End Get
        End Property

        Public Function EnsureCoreWebView2Async() As Task
            If _CoreWebView2 Is Nothing Then _CoreWebView2 = New CoreWebView2(Me)
            Return Task.CompletedTask
        End Function

        Friend Sub ShowAddress(uri As Uri)
            sourceUri = uri
            addressBox.Text = uri.AbsoluteUri
        End Sub

        Private Sub AddressBox_KeyDown(sender As Object, e As KeyEventArgs)
            Dim uri As Uri = Nothing
            If e.KeyCode = Keys.Enter AndAlso _CoreWebView2 IsNot Nothing AndAlso
                    Uri.TryCreate(addressBox.Text, UriKind.Absolute, uri) Then
                _CoreWebView2.Navigate(uri.AbsoluteUri)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace Core

    Public Class CoreWebView2
        Private ReadOnly view As WinForms.WebView2

        Public ReadOnly Property Settings As New CoreWebView2Settings
        Public ReadOnly Property Profile As New CoreWebView2Profile

        Friend Sub New(view As WinForms.WebView2)
            Me.view = view
        End Sub

        ''' <summary>Throws UriFormatException for an address that is not absolute.</summary>
        Public Sub Navigate(uri As String)
            view.ShowAddress(New Uri(uri))
        End Sub
    End Class

    Public Class CoreWebView2Settings
        Public Property IsPasswordAutosaveEnabled As Boolean
    End Class

    Public Class CoreWebView2Profile
        ''' <summary>The stand-in keeps no browsing data, so there is nothing to clear.</summary>
        Public Function ClearBrowsingDataAsync() As Task
            Return Task.CompletedTask
        End Function
    End Class

End Namespace
