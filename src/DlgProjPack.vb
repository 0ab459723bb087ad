Public Class DlgProjPack

    Private m_srcProjName As String
    Private m_domain As String
    Private m_proj As String
    Private m_catalogs() As String
    Private m_strSavedTo As String

    Public Sub New(ByVal strProjName As String, ByVal ProjCfg As DomProjCfg)
        ' Appel requis par le concepteur.
        InitializeComponent()

        ' Ajoutez une initialisation quelconque après l'appel InitializeComponent().
        m_srcProjName = strProjName
        ' If ProjCfg or its mDomain is Nothing, the constructor throws here.
        m_domain = ProjCfg.mDomain.Name
        m_proj = ProjCfg.Name
        Dim ProjCatCfgs() As DomProjCatCfg = ProjCfg.mCatalog
        ' A project with no catalogs leaves m_catalogs as Nothing rather than an empty array, so
        ' readers must check for Nothing.
        If ProjCatCfgs IsNot Nothing AndAlso ProjCatCfgs.Length > 0 Then
            ReDim m_catalogs(ProjCatCfgs.Length - 1)
            For idx As Integer = 0 To ProjCatCfgs.Length - 1
                m_catalogs(idx) = ProjCatCfgs(idx).Name
            Next
        End If
        ' Load is wired by hand here instead of through a Handles clause.
        AddHandler Load, AddressOf DlgProjPack_Load
    End Sub

    ''' <summary>
    ''' Shows the project and its catalogs, checked.
    ''' </summary>
    Private Sub DlgProjPack_Load(ByVal sender As Object, ByVal e As EventArgs)
        LblProj.Text = m_domain & "\" & m_proj
        If m_catalogs IsNot Nothing Then
            For Each catName As String In m_catalogs
                LstCats.Items.Add(catName, True)
            Next
        End If
    End Sub

End Class
