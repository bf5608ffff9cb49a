Partial Public Class FShop_Shop_Edit
    Inherits WeifenLuo.WinFormsUI.Docking.DockContent

#Region "Felder"
    Private initialized As Boolean = False
#End Region

#Region "Feldzugriffe"

    ''' <summary>
    ''' Builds the designer controls first, so the three layout tables exist before their docking is
    ''' set below.
    ''' </summary>
    Public Sub New(ByVal Shop As clsShop)
        InitializeComponent()
        myShop = Shop
        ' Each layout table fills its whole container.
        TLPAllgemein.Dock = DockStyle.Fill
        TLPFarben.Dock = DockStyle.Fill
        TLPLayout.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Returns the shop object passed to the constructor.
    ''' </summary>
    Public ReadOnly Property Shop As clsShop
        Get
            Return myShop
        End Get
    End Property

#End Region

End Class
