Partial Class MEN020F010
    Inherits MEN.MEN000F020

#Region " Código generado por el Diseñador de Windows Forms "

    'Requerido por el Diseñador de Windows Forms
    Private WithEvents lbl300MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl301MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl302MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl303MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl304MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl305MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl306MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl307MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl308MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl309MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl310MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl311MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl312MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl313MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl314MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl315MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl316MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl317MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl318MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl319MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl320MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl321MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl322MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl323MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl324MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl325MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl326MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl327MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl328MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl329MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl330MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl331MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl332MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl333MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl334MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl335MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl336MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl337MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl338MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl339MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl340MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl341MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl342MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl343MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl344MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl345MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl346MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl347MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl348MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl349MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl350MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl351MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl352MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl353MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl354MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl355MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl356MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl357MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl358MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl359MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl360MEN020F010 As System.Windows.Forms.Label
    Private WithEvents tpg361MEN020F010 As System.Windows.Forms.TabPage
    Private WithEvents lbl362MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl363MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl364MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl365MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl366MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl367MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl368MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl369MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl370MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl371MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl372MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl373MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl374MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl375MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl376MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl377MEN020F010 As System.Windows.Forms.Label
    Private WithEvents lbl378MEN020F010 As System.Windows.Forms.Label
#End Region

End Class
