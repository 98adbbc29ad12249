' Carries one paediatric nutrition assessment between the page and the data layer. Property names
' differ from the table's columns. The business class maps each property to its column, for
' example WEIGHT to DNN_WEIGHT and NutritionDATETIME to DND_DATETIME.
Namespace Cylaza.Mediware.CAS.Domain
    Public Class DTNutritionAssesPaediatricsDto
        ''' <summary>
        ''' Key of an existing row. Updates use it to match DNC_CODE, and inserts never write it.
        ''' </summary>
        Public Property DNN_CODE As Integer
        Public Property PT_NO As String
        Public Property IP_NO As String
        Public Property VSC_SLNO As String
        Public Property DO_CODE As String
        Public Property US_CODE As String
        Public Property DNC_STATUS As String
        Public Property NutritionDATETIME As Date
        ''' <summary>
        ''' Decimal measurements cannot be Nothing, so one left unset is saved as 0.
        ''' </summary>
        Public Property HEADCIRC As Decimal
        Public Property MIDUPARMCIRC As Decimal
        Public Property WEIGHT As Decimal
        Public Property WEIGHTFORHEIGHT As Decimal
        ''' <summary>
        ''' Classification fields are strings holding the chosen option's value, such as "3" in the
        ''' tests.
        ''' </summary>
        Public Property WEIGHTFORHEIGHTWASTING As String
        Public Property HEIGHT As Decimal
        Public Property HEIGHTFORAGE As Decimal
        Public Property HEIGHTFORAGESTUNTING As String
        Public Property CHEWORSWALLOWDIFF As String
        Public Property ORALNPOIVINATKE As String
        Public Property TPNPPNTUBEFEED As String
        Public Property LOSSAPPETITE As String
        Public Property VOMITING As String
        Public Property NAUSEA As String
        Public Property DIARRHOEA As String
        Public Property MALNUTRITION As String
        Public Property DISORDERS As String
        Public Property JUVENILEDIABETES As String
        Public Property SEPSIS As String
        Public Property DYSPHAGIA As String
        Public Property OBESITY As String
        Public Property OTHERDIAGNOSIS As String
        Public Property SURGINTERVENTION As String
        Public Property DROOLINGSALIVA As String
        Public Property LACTOINTOLERENCE As String
        Public Property FOODPREFER As String
        Public Property FOODPREFEROTHER As String
        Public Property DIETPRESCRIBED As String
    End Class
End Namespace
