' Declares the class frmShopNote without adding any members in this file.
Imports System.Security.Cryptography
Imports Newtonsoft.Json

Public Class frmShopNote

End Class
