' Swaps the clipboard text for a fixed emoticon and later restores it, while keeping the window
' above other windows. The saved text lives in one field, so Button1 must run before Button2, and
' a second Button1 press saves the emoticon itself over the original text.
Imports System.Runtime.InteropServices

Public Class Form1

    ''' <summary>
    ''' Passing both flags makes SetWindowPos ignore position and size, so only the z-order changes.
    ''' </summary>
    Public Const SWP_NOSIZE As Integer = &H1
    Public Const SWP_NOMOVE As Integer = &H2

    Declare Auto Function SetWindowPos Lib "user32.dll" (ByVal hWnd As IntPtr, ByVal hWndInsertAfter As IntPtr, ByVal X As Integer, ByVal Y As Integer, ByVal cx As Integer, ByVal cy As Integer, ByVal uFlags As Integer) As Boolean

    ''' <summary>
    ''' Holds Nothing until Button1 first succeeds.
    ''' </summary>
    Private clipboard As String

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            ' Store the old clipboard in a variable.
            clipboard = My.Computer.Clipboard.GetText()

            ' Set clipboard to Lenny emoticon.
            My.Computer.Clipboard.SetText("( ͡° ͜ʖ ͡°)")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' Restore the old clipboard.
            My.Computer.Clipboard.SetText(clipboard)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An insert-after handle of -1 means topmost, so the window stays above non-topmost
        ' windows.
        Try
            ' Stay on top
            SetWindowPos(Me.Handle, -1, 0, 0, 0, 0, SWP_NOSIZE Or SWP_NOMOVE)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Try
            ' Open my Steam.
            Process.Start("http://steamcommunity.com/profiles/76561190000000001")
        Catch ex As Exception

        End Try
    End Sub
End Class
