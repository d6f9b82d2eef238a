using System.Collections.Generic;
namespace Torrinia.DTO
{
    /// <summary>
    /// Guarda os dados para serem utilizados no envio de E-mail
    /// </summary>
    public class EmailDTO
    {
        /// <summary>
        /// Endereço do servidor SMTP
        /// </summary>
        public string ServidorSmtp { get; set; }

        /// <summary>
        /// Porta do servidor SMTP
        /// </summary>
        public int Porta { get; set; }

        /// <summary>
        /// Habilita o envio do Servidor
        /// </summary>
        public bool HabilitaSsl { get; set; }

        /// <summary>
        /// Indica o usuário de Autenticação
        /// </summary>
        public string UsuarioAutenticacao { get; set; }

        /// <summary>
        /// Senha de Autenticação
        /// </summary>
        public string SenhaAutenticacao { get; set; }

        /// <summary>
        /// Assunto do e-mail
        /// </summary>
        public string Assunto { get; set; }

        /// <summary>
        /// Conteúdo do Corpo do E-mail
        /// </summary>
        public string CorpoEmail { get; set; }

        /// <summary>
        /// Possibilita fazer o envio do E-mail em formato de formulário HTML
        /// </summary>
        public bool EmailHtml { get; set; }

        /// <summary>
        /// Pessoas que receberão uma cópia do E-mail
        /// </summary>
        public string Cc { get; set; }

        /// <summary>
        /// É possível mais de um E-mail, basta separá-los com ",".
        /// </summary>
        public string Destinararios { get; set; }

        /// <summary>
        /// Anexos do E-mail caso deseje
        /// </summary>
        public List<string> Anexos { get; set; }
    }
}
