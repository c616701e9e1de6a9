// Stand-in for the Sexy alert box plug-in (no registry serves it): Sexy.error, Sexy.info and Sexy.confirm
// as the page calls them, shown with the browser's own alert and confirm dialogs.
var Sexy = (function () {
    function texto(html) {
        var div = document.createElement('div');
        div.innerHTML = html.replace(/<\/(h1|p)>|<br\s*\/?>/g, '$&\n');
        return div.textContent.replace(/\n+/g, '\n').trim();
    }
    return {
        error: function (html) { alert(texto(html)); },
        info: function (html) { alert(texto(html)); },
        confirm: function (html, opciones) { opciones.onComplete(confirm(texto(html))); }
    };
})();
