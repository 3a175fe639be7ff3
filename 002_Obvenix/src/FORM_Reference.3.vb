Partial Public Class FORM_Référence
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Grape cell of DG_Cepages: shows the name of the stored N_cep and turns the chosen name back
    ''' into its N_cep, through the cell's list. Mono's combo cell does neither: it shows the number
    ''' and cannot store a name into the Int64 column.
    ''' </summary>
    Friend Class CepageCell
        Inherits DataGridViewComboBoxCell

        Protected Overrides Function GetFormattedValue(value As Object, rowIndex As Integer, ByRef cellStyle As DataGridViewCellStyle, valueTypeConverter As ComponentModel.TypeConverter, formattedValueTypeConverter As ComponentModel.TypeConverter, context As DataGridViewDataErrorContexts) As Object
            For Each r As DataRowView In CType(DataSource, BindingSource)
                If r(ValueMember).Equals(value) Then Return r(DisplayMember)
            Next
            Return MyBase.GetFormattedValue(value, rowIndex, cellStyle, valueTypeConverter, formattedValueTypeConverter, context)
        End Function

        Public Overrides Function ParseFormattedValue(formattedValue As Object, cellStyle As DataGridViewCellStyle, formattedValueTypeConverter As ComponentModel.TypeConverter, valueTypeConverter As ComponentModel.TypeConverter) As Object
            For Each r As DataRowView In CType(DataSource, BindingSource)
                If r(DisplayMember).Equals(formattedValue) Then Return r(ValueMember)
            Next
            Return MyBase.ParseFormattedValue(formattedValue, cellStyle, formattedValueTypeConverter, valueTypeConverter)
        End Function
    End Class

End Class
