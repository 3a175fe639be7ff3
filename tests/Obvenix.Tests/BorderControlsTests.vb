' Les tests de fiches (ceux-ci et CustomControlsTests) ne peuvent tourner en même temps : sous Mono,
' Windows Forms sur deux fils à la fois plante (libgdiplus/pango). Les tests passent donc l'un après l'autre.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Contrôles à bordure de CustomWinFormControls (001) : ComboBoxWithBorder,
''' NumericUpDownwithBorder et FlatDateTimePickerWithBorder, qui ont les mêmes règles.
''' </summary>
Public Class BorderControlsTests

    Public Shared ReadOnly Property Controles As IEnumerable(Of Object())
        Get
            Return {New Object() {GetType(CustomWinFormControls.ComboBoxWithBorder)},
                    New Object() {GetType(CustomWinFormControls.NumericUpDownwithBorder)},
                    New Object() {GetType(CustomWinFormControls.FlatDateTimePickerWithBorder)}}
        End Get
    End Property

    ''' <summary>
    ''' Lève l'événement (GotFocus, MouseEnter…) par la méthode protégée On… du contrôle.
    ''' </summary>
    Private Shared Sub Lever(c As Control, evenement As String)
        GetType(Control).GetMethod("On" & evenement, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Couleur et épaisseur de la bordure dessinée à cet instant.
    ''' </summary>
    Private Shared Function Bordure(c As Control) As Tuple(Of Color, SByte)
        Dim champ = Function(nom As String) c.GetType().GetField(nom, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c)
        Return Tuple.Create(CType(champ("_currentcolor"), Color), CType(champ("_currentpenwidth"), SByte))
    End Function

    <Theory, MemberData(NameOf(Controles))>
    Public Sub Epaisseur_UneValeurDe5OuPlusEstIgnorée(type As Type)
        Dim c As Object = Activator.CreateInstance(type)
        c.BorderWidth = CSByte(3)
        c.BorderWidth = CSByte(5)
        c.BorderWidthOnFocus = CSByte(9)
        c.BorderWidthOnMouseEnter = CSByte(4)

        Assert.Equal(CSByte(3), c.BorderWidth)
        Assert.Equal(CSByte(2), c.BorderWidthOnFocus) ' valeur par défaut gardée
        Assert.Equal(CSByte(4), c.BorderWidthOnMouseEnter)
    End Sub

    <Theory, MemberData(NameOf(Controles))>
    Public Sub Focus_SaBordurePasseAvantCelleDuSurvol(type As Type)
        Using f As New Form
            Dim c As Control = CType(Activator.CreateInstance(type), Control)
            f.Controls.Add(c)
            CType(c, Object).BorderColor = Color.DarkRed
            CType(c, Object).BorderColorOnFocus = Color.Green
            CType(c, Object).BorderColorOnMouseEnter = Color.Orange
            CType(c, Object).BorderWidthOnFocus = CSByte(3)
            Assert.Equal(Tuple.Create(Color.DarkRed, CSByte(1)), Bordure(c))

            Lever(c, "MouseEnter")
            Assert.Equal(Tuple.Create(Color.Orange, CSByte(1)), Bordure(c))
            Lever(c, "GotFocus")
            Assert.Equal(Tuple.Create(Color.Green, CSByte(3)), Bordure(c))
            Lever(c, "MouseLeave") ' le survol ne change rien tant que le focus est là
            Lever(c, "MouseEnter")
            Assert.Equal(Tuple.Create(Color.Green, CSByte(3)), Bordure(c))
            Lever(c, "LostFocus") ' retour à la bordure normale, même sous la souris
            Assert.Equal(Tuple.Create(Color.DarkRed, CSByte(1)), Bordure(c))
        End Using
    End Sub

End Class
