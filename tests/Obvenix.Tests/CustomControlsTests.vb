''' <summary>
''' Contrôles de CustomWinFormControls (001) : la notation StarRate, sa colonne de grille et la
''' colonne date de DG_HistoriqueAchats.
''' </summary>
Public Class CustomControlsTests

    ''' <summary>
    ''' StarRate dont le clic peut être simulé.
    ''' </summary>
    Private Class StarRateCliquable
        Inherits CustomWinFormControls.StarRate

        ''' <summary>
        ''' Makes the protected OnMouseClick callable, raising one left click at horizontal position
        ''' x (vertical position fixed at 5), so tests can drive the control without real mouse
        ''' input.
        ''' </summary>
        Sub Cliquer(x As Integer)
            OnMouseClick(New MouseEventArgs(MouseButtons.Left, 1, x, 5, 0))
        End Sub
    End Class

    <Fact>
    Public Sub StarRate_ClicSurUneEtoileDonneSaNote()
        Dim sr As New StarRateCliquable
        Dim nbValueChanged As Integer
        ' Counting ValueChanged raises lets the test check that one click fires the event exactly
        ' once.
        AddHandler sr.ValueChanged, Sub() nbValueChanged += 1

        ' x = 65 lies between 60 and 80, the fourth 20-pixel band counted from zero.
        sr.Cliquer(65) ' 4e étoile, de 20 pixels de large

        Assert.Equal(4, sr.Value)
        Assert.Equal(1, nbValueChanged)
    End Sub

    <Fact>
    Public Sub StarRate_DisplayOnlyIgnoreLeClic()
        ' Value is set to 2 beforehand so that an ignored click leaves a known value to compare
        ' against.
        Dim sr As New StarRateCliquable With {.DisplayOnly = True, .Value = 2}

        sr.Cliquer(65)

        Assert.Equal(2, sr.Value)
    End Sub

    <Fact>
    Public Sub NoteDansLaGrille_ValeurNullePeinteSansEtoile()
        Dim dt As New System.Data.DataTable
        dt.Columns.Add("Rating", GetType(Long))
        ' A DBNull rating is the edge case under test; the test has no assertion and passes as
        ' long as painting does not throw.
        dt.Rows.Add(DBNull.Value)

        Using f As New Form
            Dim dg As New DataGridView With {.AutoGenerateColumns = False}
            dg.Columns.Add(New CustomWinFormControls.DataGridViewStarRateColumn With {.DataPropertyName = "Rating"})
            f.Controls.Add(dg)
            dg.DataSource = dt
            ' Showing the form lays out the grid before DrawToBitmap paints the null cell.
            f.Show()
            Using bmp As New Drawing.Bitmap(dg.Width, dg.Height)
                dg.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, dg.Width, dg.Height))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DateAchat_UneModificationValideUneDateQueCDateRelit()
        Dim dt As New System.Data.DataTable
        dt.Columns.Add("DateAchat", GetType(String))
        ' The date is stored as text, so the editor must parse the string and write back something
        ' CDate can read.
        dt.Rows.Add("2020-01-15 00:00:00")
        Dim colonne As New CustomWinFormControls.DataGridViewDateTimePickerColumn With {.Name = "DateAchat", .DataPropertyName = "DateAchat"}
        colonne.DefaultCellStyle.Format = "d"

        Using f As New Form
            Dim dg As New DataGridView With {.AutoGenerateColumns = False}
            dg.Columns.Add(colonne)
            f.Controls.Add(dg)
            dg.DataSource = dt
            f.Show()

            dg.CurrentCell = dg(0, 0)
            Assert.True(dg.BeginEdit(True))
            Dim dtp As DateTimePicker = CType(dg.EditingControl, DateTimePicker)
            Assert.Equal(New Date(2020, 1, 15), dtp.Value) ' l'éditeur part du texte de la cellule
            dtp.Value = New Date(2024, 3, 25)
            Assert.True(dg.EndEdit())

            ' CDate accepts either a Date or a parsable string, so this passes whichever type the
            ' column writes back.
            Assert.Equal(New Date(2024, 3, 25), CDate(dg(0, 0).Value))
        End Using
    End Sub

End Class
