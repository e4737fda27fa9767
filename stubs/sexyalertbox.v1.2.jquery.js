// Stand-in for SexyAlertBox 1.2, which no registry serves: only the three calls the pages make,
// shown with the browser's own boxes; the build copies it to src/js/.
var Sexy = {
    texto: function (html) {
        return new DOMParser().parseFromString(html, 'text/html').body.textContent;
    },
    info: function (html) { window.alert(Sexy.texto(html)); },
    error: function (html) { window.alert(Sexy.texto(html)); },
    confirm: function (html, opciones) { opciones.onComplete(window.confirm(Sexy.texto(html))); }
};
