' Stand-in for DevExpress (DevExpress.XtraPrinting: printing system, printable component link, page
' header/footer), written for this program. The link lays the component (a grid, a pivot grid or any
' control) out as pages and shows them in a preview window that can print them.
Imports System.Collections.Specialized
Imports System.Drawing.Printing

Namespace DevExpress.XtraPrinting

    Public Enum BrickAlignment
        None = 0
        Near = 1
        Center = 2
        Far = 3
    End Enum

    Public Class XtraPageSettingsBase
        Public Property Landscape As Boolean
        Public Property PaperKind As PaperKind = PaperKind.A4
    End Class

    Public Class PrintingSystemBase
        Inherits System.ComponentModel.Component
        Public ReadOnly Property PageSettings As New XtraPageSettingsBase
    End Class

    Public Class PrintingSystem
        Inherits PrintingSystemBase
    End Class

    ' One band of the page header or footer: Content holds the left, centre and right texts.
    Public Class PageArea
        Public ReadOnly Property Content As New StringCollection
        Public Property Font As Font = New Font("Tahoma", 9.75F)
        Public Property LineAlignment As BrickAlignment = BrickAlignment.Near
    End Class

    Public Class PageHeaderFooter
        Public ReadOnly Property Header As New PageArea
        Public ReadOnly Property Footer As New PageArea
    End Class

    Public Class PrintableComponentLink
        Inherits System.ComponentModel.Component

        Private ReadOnly _ps As PrintingSystemBase
        Private ReadOnly _hf As New PageHeaderFooter

        Public Sub New(ps As PrintingSystemBase)
            _ps = If(ps, New PrintingSystem())
        End Sub

        ' The grid control, pivot grid or other control to print.
        Public Property Component As Object

        Public ReadOnly Property PageHeaderFooter As Object
            Get
                Return _hf
            End Get
        End Property

        Public Property PaperKind As PaperKind
            Get
                Return _ps.PageSettings.PaperKind
            End Get
            Set(value As PaperKind)
                _ps.PageSettings.PaperKind = value
            End Set
        End Property

        Public Property Landscape As Boolean
            Get
                Return _ps.PageSettings.Landscape
            End Get
            Set(value As Boolean)
                _ps.PageSettings.Landscape = value
            End Set
        End Property

        Public Sub ShowPreview()
            Dim doc As New Native.PageDocument(Native.PrintTable.FromComponent(Component), _hf, _ps.PageSettings.PaperKind, _ps.PageSettings.Landscape)
            Dim f As New Native.PreviewForm(doc)
            Dim owner = Form.ActiveForm
            If owner IsNot Nothing Then f.Show(owner) Else f.Show()
        End Sub

    End Class

End Namespace
