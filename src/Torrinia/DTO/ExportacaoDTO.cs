using System;

namespace Torrinia.DTO
{
    /// <summary>
    /// Propriedades do Relatório que será exportado da aplicação.
    /// </summary>
    public class ExportacaoDTO
    {
        /// <summary>
        /// Define o Caminho do Documento
        /// </summary>
        public string Conteudo { get; set; }
        /// <summary>
        /// Nome do Documento que será gerado.
        /// </summary>
        public string NomeDocumento { get; set; }
        /// <summary>
        /// TipoDocumento que será gerado
        /// </summary>
        public TypeDocumentEnum TipoDocumento { get; set; }
        /// <summary>
        /// Define a codificação do texto.
        /// </summary>
        public String CharSet { get; set; }
        /// <summary>
        /// Caminho da página que será exportada.
        /// </summary>
        public Object Componente { get; set; }

        /// <summary>
        /// Typed as object so the export layer can receive any page or control; callers must cast
        /// it.
        /// </summary>
        public Object Pagina { get; set; }
    }
}
