''' <summary>
''' Shows the vendor's product-key purchase page. Billing is not rebuilt: the page sits at a
''' placeholder address, this window sells nothing and no key comes from it. Holds no logic of its
''' own beyond the designer layout.
''' </summary>
Public Class Form4

End Class
