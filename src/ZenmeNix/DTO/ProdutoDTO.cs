/// <summary>
/// DTO com Classe que representa Produtos
/// </summary>

namespace ZenmeNix.DTO
{
    /// <summary>
    /// Holds one product as plain data. Properties with explicit get and set bodies store and
    /// return their fields unchanged, and unset numbers stay 0 and strings null.
    /// </summary>
    public class ProdutoDTO
    {
        int _CodProd;
        int _NumProd;
        string _NomProd;
        double _PrecoPadrao;
        string _UnidadeMedida;
        /// <summary>
        /// PercIcms and PercIpi are doubles with no range check, and this class does not decide
        /// whether they hold fractions or whole percentages.
        /// </summary>
        double _PercIcms;
        double _PercIpi;
        double _PesoLiquido;
        double _PesoBruto;
        int _CodAlmSaida;
        int _CodCatProd;
        /// <summary>
        /// CodBarProd is a string, so leading zeros in a code are kept.
        /// </summary>
        string _CodBarProd;
        /// <summary>
        /// Estoque holds an EstoqueDTO that this class never creates; it stays at its default until
        /// a caller assigns one.
        /// </summary>
        EstoqueDTO _Estoque;
        double _QtdMinEstoque;

        public int CodProd { get { return _CodProd; } set { _CodProd = value; } }
        public int NumProd { get { return _NumProd; } set { _NumProd = value; } }
        public string NomProd { get { return _NomProd; } set { _NomProd = value; } }
        public double PrecoPadrao { get { return _PrecoPadrao; } set { _PrecoPadrao = value; } }
        public string UnidadeMedida { get { return _UnidadeMedida; } set { _UnidadeMedida = value; } }
        public double PercIcms { get { return _PercIcms; } set { _PercIcms = value; } }
        public double PercIpi { get { return _PercIpi; } set { _PercIpi = value; } }
        public double PesoLiquido { get { return _PesoLiquido; } set { _PesoLiquido = value; } }
        public double PesoBruto { get { return _PesoBruto; } set { _PesoBruto = value; } }
        public int CodAlmSaida { get { return _CodAlmSaida; } set { _CodAlmSaida = value; } }
        public int CodCatProd { get { return _CodCatProd; } set { _CodCatProd = value; } }
        public string CodBarProd { get { return _CodBarProd; } set { _CodBarProd = value; } }
        public EstoqueDTO Estoque { get { return _Estoque; } set { _Estoque = value; } }
        public double QtdMinEstoque { get { return _QtdMinEstoque; } set { _QtdMinEstoque = value; } }

    }
}
