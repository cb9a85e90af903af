Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' The report layout that subDisplayResults fills and frmReport shows: one text object for each
''' field, in the order the report lists them.
''' </summary>
Public Class repTemp
    Inherits ReportDocument

    Public Sub New()
        MyBase.New()
        For Each strName As String In New String() {"txtFullName", "txtSex", "txtDateOfBirth", "txtAge", _
                "txtHeight", "txtWeight", "txtBMI", "txtDEN", "txtCarb", "txtFat", "txtProtein", _
                "txtSleeping", "txtEating", "txtInactive", "txtWorking", "txtWorkingDesc", _
                "txtTransport", "txtTransportDesc", "txtAA1", "txtAA1Desc", "txtAA2", "txtAA2Desc", _
                "txtAA3", "txtAA3Desc", "txtAA4", "txtAA4Desc", "txtGrains", "txtVegetables", _
                "txtFruits", "txtMilk", "txtMeatAndBeans", "txtOil", "txtDarkGreenVeg", _
                "txtOrangeVeg", "txtLegumes", "txtStarchyVeg", "txtOtherVeg"}
            ReportDefinition.ReportObjects.Add(strName, New TextObject)
        Next
    End Sub

End Class
