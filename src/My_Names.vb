''' <summary>
''' Names of the columns that the product search reads and leaves out.
''' </summary>
Friend NotInheritable Class My_Names
    Friend Const Cus_Srno As String = "Cus_Srno"
    Friend Const Company_Code As String = "Company_Code"
    Friend Const Branch_Code As String = "Branch_Code"
    Friend Const Address As String = "Address"
    Friend Const Comments As String = "Comments"
    Friend Const Login_Name As String = "Login_Name"
End Class
