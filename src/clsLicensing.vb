''' <summary>
''' The licence check (frmLicensing, gRegister). Only the Register states that ApplicationVariables
''' declares are here; the check itself comes with the licensing issue.
''' </summary>
Public Class clsLicensing

    Public Enum Register
        Expired
        Licensed
        Trial
        Unlicensed
        NotSet
    End Enum

End Class
