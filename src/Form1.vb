' Holds the main form's state fields and its setup and teardown: the constructor builds the
' designer controls, and disposal releases the component container before passing on to the base
' form.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private Project As String = ""
    Private ZaciatocnyRiadok As Integer = 0
    Private Cesta_Zrazky As String = ""
    Private Cesta_Outflow As String = ""
    Public NacitanaSkladana As Boolean = False
    Public NacitanaEvolucna As Boolean = False
    Public Graf As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on explicit disposal, and only if the designer created a
        ' container; a finalizer call with disposing False skips them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
