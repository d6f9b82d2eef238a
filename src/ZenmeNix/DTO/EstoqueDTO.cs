/*
 * Groups three double balances with ProdutoDTO and AlmoxarifadoDTO references; nothing here keeps
 * the balances consistent with each other.
 */
namespace ZenmeNix.DTO
{
    public class EstoqueDTO
    {
        #region "Propriedades"
        public double           SaldoAtual          { get; set; }
        public double           SaldoDisponivel     { get; set; }
        public double           SaldoReservado      { get; set; }
        public ProdutoDTO       Produto             { get; set; }
        public AlmoxarifadoDTO  Almoxarifado        { get; set; }
        #endregion

    }
}
