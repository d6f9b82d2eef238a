using System;
using System.Collections.Generic;

namespace Torrinia.DTO
{
    /// <summary>
    /// Guarda as informações de configuração
    /// </summary>
    public class ConfiguracaoDTO
    {
        /// <summary>
        /// Filter and options bag handed to the data layer. Each Has flag says whether the matching
        /// code field is used as a filter.
        /// </summary>
        public Int32 TipoBanco { get; set; }

        public Int32 TipoConexao { get; set; }

        /// <summary>
        /// Retorna os erros do DA
        /// </summary>
        public String Erro { get; set; }

        /// <summary>
        /// Indicará se existe CodEmpr - Método SelectAll no FuncionarioDA
        /// </summary>
        public Boolean HasCodEmpr { get; set; }

        /// <summary>
        /// Read only when HasCodEmpr is true; zero is a valid default and does not mean "no filter"
        /// by itself.
        /// </summary>
        public Int32 CodEmpr { get; set; }

        public Boolean HasCargo { get; set; }

        public Int32 CodCargo { get; set; }

        /// <summary>
        /// CodCli, CodPerfil, FlagMatriz and CodReembolsoDespesa have no Has flag here, so callers
        /// cannot mark them as unset.
        /// </summary>
        public Int32 CodCli { get; set; }

        public Int32 CodPerfil { get; set; }

        public Boolean HasCodUsu { get; set; }

        public Int32 CodUsu { get; set; }

        public Boolean HasCodReembolso { get; set; }

        public Int32 CodReembolso { get; set; }

        public Int32 FlagMatriz { get; set; }

        public Boolean HasCodTipoCliente { get; set; }

        public Int32 CodTipoCliente { get; set; }

        public Boolean HasCodTipoDespesa { get; set; }

        public Int32 CodTipoDespesa { get; set; }

        public Boolean HasCodTarefa { get; set; }

        public Int32 CodTarefa { get; set; }

        public Boolean HasCodTarefaMotivo { get; set; }

        public Int32 CodTarefaMotivo { get; set; }

        public Boolean HasCodFunc { get; set; }

        public Int32 CodFunc { get; set; }

        public Int32 CodReembolsoDespesa { get; set; }

        /// <summary>
        /// Report date and entity filters, when the call is report based.
        /// </summary>
        public RelatorioDTO Relatorio { get; set; }

        /// <summary>
        /// Verifica se existe o campo CodPerfil
        /// </summary>
        public Boolean HasCodPerfil { get; set; }

        /// <summary>
        /// Verifica se existe o campo CodGestor
        /// </summary>
        public Boolean HasCodGestor { get; set; }

        /// <summary>
        /// Verifica se existe o campo FlagMatriz
        /// </summary>
        public Boolean HasCodMatriz { get; set; }

        /// <summary>
        /// Verifica se existe o campo DtHrCadTarefa
        /// </summary>
        public Boolean HasDtHrCadTarefa { get; set; }

        /// <summary>
        /// Verifica se se deve popular o perfil no usuáruo
        /// </summary>
        public Boolean HasPopulatePerfil { get; set; }

        /// <summary>
        /// Verifica se faz parte do filtro de flag ativo das empresas
        /// </summary>
        public Boolean HasFlagAtivoEmpr { get; set; }

        /// <summary>
        /// Pairs with ListCodFunc to filter by several employees at once instead of the single
        /// CodFunc.
        /// </summary>
        public Boolean HasManyFunc { get; set; }

        /// <summary>
        /// Lista os parametros passados por um procedimento
        /// </summary>
        public List<String> ListParameters { get; set; }

        /// <summary>
        /// May be null; callers should check before iterating.
        /// </summary>
        public List<int> ListCodFunc { get; set; }
    }
}
