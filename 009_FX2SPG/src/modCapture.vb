' Copies what the screen form shows into a bitmap with a GDI BitBlt between the form's device
' context and one taken from a new bitmap, then saves the bitmap as a PNG file. CaptureProc drives
' CaptureControl, which hands back a bitmap that the caller owns and must dispose.
Option Strict Off
Option Explicit On

Imports System.Drawing.Imaging
Imports VB = Microsoft.VisualBasic

Module modCapture

    Private Declare Function BitBlt Lib "gdi32.dll" (hdcDest As IntPtr, nXDest As Integer, nYDest As Integer, nWidth As Integer, nHeight As Integer, hdcSrc As IntPtr, nXSrc As Integer, nYSrc As Integer, dwRop As Integer) As Boolean
    '引数
    ' hdcDest:出力先のデバイスコンテキスト
    ' nXDest, nYDest:出力先のX座標, Y座標
    ' nWidth, nHeight:コピーする領域の幅, 高さ
    ' hdcSrc:入力元のデバイスコンテキスト
    ' nXSrc, nYSrc:入力元のX座標, Y座標
    ' dwRop:ラスタオペレーションコード

    Private Const SRCCOPY As Integer = &HCC0020 ' 入力元のデバイスコンテキストを見たまま出力先へコピーする

    Public Sub CaptureProc()
        Dim img As Image

        img = CaptureControl(frmScreen)
        img.Save("c:/FX2Spg/monitor.png")
        img.Dispose()

    End Sub

    Public Function CaptureControl(ctrl As Control) As Bitmap

        Dim g As Graphics = ctrl.CreateGraphics()
        Dim img As New Bitmap(ctrl.ClientRectangle.Width, ctrl.ClientRectangle.Height, g)

        Dim ig As Graphics = Graphics.FromImage(img)

        Dim hdc1 As IntPtr = g.GetHdc()
        Dim hdc2 = ig.GetHdc()
        ' SRCCOPY copies the source pixels unchanged. Both HDCs must be released before their
        ' Graphics objects are disposed, while the bitmap stays alive for the caller.
        BitBlt(hdc2, 0, 0, img.Width, img.Height, hdc1, 0, 0, SRCCOPY)

        g.ReleaseHdc(hdc1)
        ig.ReleaseHdc(hdc2)
        ig.Dispose()
        g.Dispose()

        Return img

    End Function


End Module
