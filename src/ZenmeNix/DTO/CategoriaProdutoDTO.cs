/// <summary>
/// DTO com Classe que representa CategoriaProduto
/// </summary>

namespace ZenmeNix.DTO
{
    /// <summary>
    /// Holds a product category as plain data; each property reads or writes its field without
    /// checks.
    /// </summary>
    public class CategoriaProdutoDTO
    {
        int _CodCatProd;
        string _NomeCatProd;
        /// <summary>
        /// TotalCategoriaProduto is a plain int set by callers; nothing here computes it.
        /// </summary>
        int _TotalCategoriaProduto;
        public int CodCatProd { get { return _CodCatProd; } set { _CodCatProd = value; } }
        public string NomeCatProd { get { return _NomeCatProd; } set { _NomeCatProd = value; } }
        public int TotalCategoriaProduto { get { return _TotalCategoriaProduto; } set { _TotalCategoriaProduto = value; } }

    }
}
