Imports VB = Microsoft.VisualBasic
Imports System.IO
Imports System.Globalization.CultureInfo

Partial Public Class PESTANInput1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Fields are set only after InitializeComponent, so any handler raised while the controls are
    ''' built sees projOrg and mdiForm as Nothing.
    ''' </summary>
    Public Sub New(ByVal porg As ProjectOrg, ByVal mdi As MIDImainAPP)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        ' Mono binds a control only when its BindingContext changes, which the panels added to the
        ' form after the first one never see; a fresh context binds them all.
        Me.BindingContext = New BindingContext()
        AddHandler XMLSchemaPestanINIT.PESTAN.ColumnChanged, AddressOf showModelValue
        ' Mono adds the alignment's offset a second time to where a link label draws and answers its
        ' text, so a centred label shows only part of it; top-left text has no offset.
        For Each link As LinkLabel In New LinkLabel() {Linkadd, LinkDelete, LinkLabel1, LinkLabel2, LinkPesToModel, LinkSoiltoModel}
            link.TextAlign = ContentAlignment.TopLeft
        Next
        projOrg = porg
        mdiForm = mdi

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is False on the finalizer path, where other managed objects may already be
        ' finalized, so components is disposed only on an explicit Dispose.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' Called on both paths so the base form always runs its own cleanup.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer

#End Region

End Class
