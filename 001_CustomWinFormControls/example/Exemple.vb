''' <summary>
''' Exemple de la bibliothèque : les six contrôles sur une fiche, avec quelques valeurs. Les trois
''' contrôles à bordure prennent le focus à tour de rôle (Tab) et changent de couleur au survol.
''' </summary>
Public Module Exemple

    Public Sub Main()
        ' Visual styles are turned on before any control is created, so the controls below are
        ' drawn themed.
        Application.EnableVisualStyles()

        Dim f As New Form With {.Text = "CustomWinFormControls", .ClientSize = New Size(520, 330)}

        ' The default StarCount of 5 at 20 pixels each fills exactly these 100 pixels: three stars
        ' gold, two gray.
        Dim etoiles As New StarRate With {.Location = New Point(20, 20), .Size = New Size(100, 20), .Value = 3}

        Dim combo As New ComboBoxWithBorder With {.Location = New Point(20, 60), .Width = 150,
            .BorderColor = Color.DarkRed, .BorderColorOnFocus = Color.Green, .BorderColorOnMouseEnter = Color.Orange, .BorderWidthOnFocus = 3}
        combo.Items.AddRange({"Bordeaux", "Bourgogne", "Alsace"})
        ' Index 0 selects "Bordeaux" and works only after the items exist.
        combo.SelectedIndex = 0

        Dim nombre As New NumericUpDownwithBorder With {.Location = New Point(200, 60), .Width = 100, .Value = 12,
            .BorderColor = Color.DarkRed, .BorderColorOnFocus = Color.Green, .BorderColorOnMouseEnter = Color.Orange, .BorderWidthOnFocus = 3}

        Dim dateAchat As New FlatDateTimePickerWithBorder With {.Location = New Point(330, 60), .Width = 170,
            .Format = DateTimePickerFormat.Short, .Value = New Date(2020, 1, 15),
            .BorderColor = Color.DarkRed, .BorderColorOnFocus = Color.Green, .BorderColorOnMouseEnter = Color.Orange, .BorderWidthOnFocus = 3}

        Dim grille As New DataGridView With {.Location = New Point(20, 110), .Size = New Size(480, 200), .AllowUserToAddRows = False}
        grille.Columns.Add("Vin", "Vin")
        grille.Columns.Add(New DataGridViewStarRateColumn With {.Name = "Note", .HeaderText = "Note", .Width = 110})
        ' The editor checks the cell's value with IsDate, so these Dates open the picker on their
        ' day, and an edited date is stored back as "yyyy-MM-dd 00:00:00" text.
        grille.Columns.Add(New DataGridViewDateTimePickerColumn With {.Name = "DateAchat", .HeaderText = "Date d'achat", .Width = 120})
        ' Values follow the column order: Vin, Note, then DateAchat.
        grille.Rows.Add("Pomerol 2015", 4, New Date(2019, 5, 2))
        grille.Rows.Add("Chablis 2018", 2, New Date(2021, 11, 20))

        f.Controls.AddRange({etoiles, combo, nombre, dateAchat, grille})
        ' Run shows the form and returns only once it is closed.
        Application.Run(f)
    End Sub

End Module
