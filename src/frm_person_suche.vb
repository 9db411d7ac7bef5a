' SKELETON (to be replaced by the module 1 form work): the controls mesodaten writes into.
Public Class frm_person_suche
    Inherits System.Windows.Forms.Form
    Friend grid1 As New DataGridView
    Friend Grid_Adresse As New DataGridView
    Friend txt_status As New TextBox
End Class
