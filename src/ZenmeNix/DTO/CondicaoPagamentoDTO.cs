/*
 * Holds one payment condition's code, description, company code and three double amounts, with no
 * checks on sign or range.
 */
namespace ZenmeNix.DTO
{
    public class CondicaoPagamentoDTO
    {
        #region "Propriedades"
        public int      CodPgto         { get; set; }
        public string   DescrCondPgto   { get; set; }
        public int      CodEmpr         { get; set; }
        public double   ValorMinimo     { get; set; }
        public double   AcrescFinanc    { get; set; }
        public double   DesFinanc       { get; set; }
        #endregion

    }
}
