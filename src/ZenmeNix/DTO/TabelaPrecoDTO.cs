/*
 * Plain data holder for one price row: client, category and product codes, names, a price and a
 * discount percentage.
 */
namespace ZenmeNix.DTO
{
    public class TabelaPrecoDTO
    {
        public int CodCli { get; set; }
        public int CodCatProd { get; set; }
        public string NomeCatProd { get; set; }        
        public string NomProd { get; set; }
        public int CodProd { get; set; }
        public double PrecoProdCli { get; set; }
        public double PercentDescCli { get; set; }

    }
}
