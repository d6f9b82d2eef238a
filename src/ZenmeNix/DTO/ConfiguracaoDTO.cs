/*
 * Mutable bag that mixes database and connection settings, flags, an error text and nested
 * order-item and product objects, none of which are filled or checked here.
 */
namespace ZenmeNix.DTO
{
    public class ConfiguracaoDTO
    {
        #region "Propriedades"
        public int                  TipoBanco               { get; set; }
        public int                  TipoConexao             { get; set; }
        /// <summary>
        /// Typed bool despite the Cod prefix that the int code fields use.
        /// </summary>
        public bool                 CodVendedor             { get; set; }
        public string               Erro                    { get; set; }
        public int                  CodEmpr                 { get; set; }
        public bool                 TemParametroCliente     { get; set; }
        public bool                 TemParametroProduto     { get; set; }
        /// <summary>
        /// Nested references stay null until assigned, so readers must check them before use.
        /// </summary>
        public PedidoVendaItemDTO   PedidoVendaItem         { get; set; }
        public int                  FlagEstoqueStatus       { get; set; }
        public ProdutoDTO           Produto                 { get; set; }
        public int                  CodCli                  { get; set; }
        public int                  CodFunc                 { get; set; }
        public int                  CodUsu                  { get; set; }
        #endregion

    }
}
