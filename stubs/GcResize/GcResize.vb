' Stand-in for GrapeCity.Win.Components.GcResize: when its Target form resizes, every control on
' it is moved, sized and given a font scaled by the form's change from its size at EndInit (or when
' Target was set), never below MinimumFactor. ControlResizing is raised before each control.
Imports System.ComponentModel

Namespace GrapeCity.Win.Components

    Public Class GcResizeEventArgs
        Inherits EventArgs
    End Class

    Public Class GcResize
        Inherits Component
        Implements ISupportInitialize

        Private Structure Original
            Public Bounds As Rectangle
            Public FontSize As Single
        End Structure

        Private pTarget As Control
        Private pInit As Boolean
        Private pBase As Size
        Private ReadOnly pOriginals As New Dictionary(Of Control, Original)
        Private ReadOnly pNotAllowed As New HashSet(Of Control)
        Private pScaling As Boolean
        Private pFx As Double = 1, pFy As Double = 1

        Public Property MinimumFactor As Double = 0.1
        Public Event ControlResizing As EventHandler(Of GcResizeEventArgs)

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property Target As Control
            Get
                Return pTarget
            End Get
            Set(value As Control)
                If pTarget IsNot Nothing Then RemoveHandler pTarget.Resize, AddressOf Target_Resize
                pTarget = value
                If pTarget Is Nothing Then Return
                AddHandler pTarget.Resize, AddressOf Target_Resize
                If Not pInit Then Snapshot()
            End Set
        End Property

        Public Sub SetAllowResize(ByVal c As Control, ByVal allow As Boolean)
            If allow Then pNotAllowed.Remove(c) Else pNotAllowed.Add(c)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = False
            If pTarget IsNot Nothing Then Snapshot()
        End Sub

        Private Sub Snapshot()
            pOriginals.Clear()
            pBase = pTarget.ClientSize
            pFx = 1 : pFy = 1
            Record(pTarget)
        End Sub

        ' Bounds and font size at factor 1 (a control seen first later is taken at the last factor).
        Private Sub Record(ByVal parent As Control)
            For Each c As Control In parent.Controls
                RecordOne(c)
            Next
        End Sub

        Private Sub RecordOne(ByVal c As Control)
            Dim o As Original
            o.Bounds = New Rectangle(CInt(c.Left / pFx), CInt(c.Top / pFy), CInt(c.Width / pFx), CInt(c.Height / pFy))
            o.FontSize = CSng(c.Font.Size / Math.Min(pFx, pFy))
            pOriginals(c) = o
            Record(c)
        End Sub

        Private Sub Target_Resize(sender As Object, e As EventArgs)
            If pInit OrElse pScaling OrElse pBase.Width <= 0 OrElse pBase.Height <= 0 Then Return
            If pTarget.ClientSize.Width <= 0 OrElse pTarget.ClientSize.Height <= 0 Then Return
            Dim fx As Double = Math.Max(MinimumFactor, pTarget.ClientSize.Width / pBase.Width)
            Dim fy As Double = Math.Max(MinimumFactor, pTarget.ClientSize.Height / pBase.Height)
            pScaling = True
            Try
                ScaleChildren(pTarget, fx, fy)
                pFx = fx : pFy = fy
            Finally
                pScaling = False
            End Try
        End Sub

        Private Sub ScaleChildren(ByVal parent As Control, ByVal fx As Double, ByVal fy As Double)
            For Each c As Control In parent.Controls
                If pNotAllowed.Contains(c) Then Continue For
                If Not pOriginals.ContainsKey(c) Then RecordOne(c)
                Dim o As Original = pOriginals(c)
                RaiseEvent ControlResizing(Me, New GcResizeEventArgs())
                c.Bounds = New Rectangle(CInt(o.Bounds.X * fx), CInt(o.Bounds.Y * fy), CInt(o.Bounds.Width * fx), CInt(o.Bounds.Height * fy))
                Dim size As Single = CSng(o.FontSize * Math.Min(fx, fy))
                If size > 0 AndAlso Math.Abs(c.Font.Size - size) > 0.01 Then c.Font = New Font(c.Font.FontFamily, size, c.Font.Style)
                ScaleChildren(c, fx, fy)
            Next
        End Sub

    End Class

End Namespace
